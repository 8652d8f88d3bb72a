<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "変数"

    '背景関連変数

    'ゲーム用変数set
    '給料
    'Sapera
    'iniファイル
    'リソース変数
    'ver変数
    'セーブデータ
    'バージョン


    '背景関連  
    'スクロール背景関連変数
    Public ch_Backs0_0_0_Px, ch_Backs0_0_0_Py, ch_Backs0_0_0_Dx, ch_Backs0_0_0_Dy As Integer        '表示座標
    'スクロール背景関連変数
    Public ch_Back0_0_0_Px, ch_Back0_0_0_Py, ch_Back0_0_0_Dx, ch_Back0_0_0_Dy As Integer        '表示座標
    ''' <summary>
    ''' Like the line above, each of these lines gives all four names the type Integer, because in
    ''' VB.NET one As clause at the end of a declaration list applies to every name in it. A new
    ''' Form1 instance starts with every one of these fields at 0 until something assigns it.
    ''' </summary>
    Public ch_Back0_0_1_Px, ch_Back0_0_1_Py, ch_Back0_0_1_Dx, ch_Back0_0_1_Dy As Integer        '表示座標
    Public ch_Back0_0_2_Px, ch_Back0_0_2_Py, ch_Back0_0_2_Dx, ch_Back0_0_2_Dy As Integer        '表示座標
    Public ch_Back0_0_3_Px, ch_Back0_0_3_Py, ch_Back0_0_3_Dx, ch_Back0_0_3_Dy As Integer        '表示座標
    Public ch_Back0_0_4_Px, ch_Back0_0_4_Py, ch_Back0_0_4_Dx, ch_Back0_0_4_Dy As Integer        '表示座標
    Public ch_Back0_0_5_Px, ch_Back0_0_5_Py, ch_Back0_0_5_Dx, ch_Back0_0_5_Dy As Integer        '表示座標
    Public ch_Back0_0_6_Px, ch_Back0_0_6_Py, ch_Back0_0_6_Dx, ch_Back0_0_6_Dy As Integer        '表示座標
    Public ch_Back0_0_7_Px, ch_Back0_0_7_Py, ch_Back0_0_7_Dx, ch_Back0_0_7_Dy As Integer        '表示座標
    Public ch_Back0_0_8_Px, ch_Back0_0_8_Py, ch_Back0_0_8_Dx, ch_Back0_0_8_Dy As Integer        '表示座標
    Public ch_Back0_0_9_Px, ch_Back0_0_9_Py, ch_Back0_0_9_Dx, ch_Back0_0_9_Dy As Integer        '表示座標
    ''' <summary>
    ''' Index 10 ends the Back0_0 run, which spans eleven coordinate sets numbered 0 to 10, each
    ''' with the same Px, Py, Dx, Dy suffixes.
    ''' </summary>
    Public ch_Back0_0_10_Px, ch_Back0_0_10_Py, ch_Back0_0_10_Dx, ch_Back0_0_10_Dy As Integer        '表示座標
    ''' <summary>
    ''' From here the middle index varies instead, taking the values 1, 2, 4, 5 and 6, while the
    ''' last index stays 0; each set keeps the same four coordinate suffixes.
    ''' </summary>
    Public ch_Back0_1_0_Px, ch_Back0_1_0_Py, ch_Back0_1_0_Dx, ch_Back0_1_0_Dy As Integer        '表示座標
    ''' <summary>
    ''' Back0_1_0 is the only scroll background here that carries these two extra Rt values; the
    ''' others have just the four coordinate fields.
    ''' </summary>
    Public ch_Back0_1_0_Rt1_1, ch_Back0_1_0_Rt1_2 As Integer        '表示座標
    Public ch_Back0_2_0_Px, ch_Back0_2_0_Py, ch_Back0_2_0_Dx, ch_Back0_2_0_Dy As Integer        '表示座標
    Public ch_Back0_4_0_Px, ch_Back0_4_0_Py, ch_Back0_4_0_Dx, ch_Back0_4_0_Dy As Integer        '表示座標
    Public ch_Back0_5_0_Px, ch_Back0_5_0_Py, ch_Back0_5_0_Dx, ch_Back0_5_0_Dy As Integer        '表示座標
    ''' <summary>
    ''' These are instance fields, not Shared, so each Form1 object keeps its own coordinates, and a
    ''' second form would not see the first one's values.
    ''' </summary>
    Public ch_Back0_6_0_Px, ch_Back0_6_0_Py, ch_Back0_6_0_Dx, ch_Back0_6_0_Dy As Integer        '表示座標
    '背景関遷移１
    '表示座標
    Public ch_Back0_1_Px, ch_Back0_1_Py, ch_Back0_1_Dx, ch_Back0_1_Dy As Integer
    '遷移用
    Public ch_Back0_1_Sxyt1_1, ch_Back0_1_Sx1_1, ch_Back0_1_Sx1_2, ch_Back0_1_Sy1_1, ch_Back0_1_Sy1_2 As Integer
    '背景設定数値
    Public ch_Back0_1_Rt1_1, ch_Back0_1_Rt1_2, ch_Back0_1_Rt1_3, ch_Back0_1_Rt1_4, ch_Back0_1_Rt1_5 As Integer
    ''' <summary>
    ''' With the five names on the line above, these two lines make fifteen Integer setting values,
    ''' Rt1_1 to Rt1_15.
    ''' </summary>
    Public ch_Back0_1_Rt1_6, ch_Back0_1_Rt1_7, ch_Back0_1_Rt1_8, ch_Back0_1_Rt1_9, ch_Back0_1_Rt1_10 As Integer
    Public ch_Back0_1_Rt1_11, ch_Back0_1_Rt1_12, ch_Back0_1_Rt1_13, ch_Back0_1_Rt1_14, ch_Back0_1_Rt1_15 As Integer
    '背景追加　表示位置前後区分  1: 最後尾　2: 3番
    Public ch_Back0_1_BkfCt1_1, ch_Back0_1_BkfCnt1_1 As Integer


    '自機関連
    Public ch_Jiki1_1_Px, ch_Jiki1_1_Py, ch_Jiki1_1_Dx, ch_Jiki1_1_Dy As Integer
    ''' <summary>
    ''' Sx and Sy each come as a _1 and _2 pair, the same shape as the ch_Back0_1 transition fields,
    ''' which also have a combined Sxyt field that the ship lacks.
    ''' </summary>
    Public ch_Jiki1_1_Sx1_1, ch_Jiki1_1_Sx1_2, ch_Jiki1_1_Sy1_1, ch_Jiki1_1_Sy1_2 As Integer
    ''' <summary>
    ''' BkfCt1_1 and BkfCnt1_1 differ by only a few letters, and both are declared, so mixing them
    ''' up still compiles; check which one a change touches.
    ''' </summary>
    Public ch_Jiki1_1_BkfCt1_1, ch_Jiki1_1_BkfCnt1_1 As Integer
    ''' <summary>
    ''' Active is an Integer, not a Boolean, so it can hold more than two values.
    ''' </summary>
    Public ch_Jiki1_1_BonBon, ch_Jiki1_1_BonBon_Cnt, ch_Jiki1_1_Active As Integer
    Public ch_Jiki1_1_Bkf1_1_St, ch_Jiki1_1_Bkf1_1_Lt, ch_Jiki1_1_Bkf1_1_Rt As Integer
    ''' <summary>
    ''' As a Const, this limit is fixed at compile time and belongs to the type rather than to each
    ''' form, so it cannot change while the game runs.
    ''' </summary>
    Public Const ch_Jiki1_1_Bkf1_1_MAX As Integer = 10
    ''' <summary>
    ''' Ft and St are the last ship fields; each option repeats them under its own Op prefix.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Py_Ft, ch_Jiki1_1_Shot1_1_Py_St As Integer

    'オプション1
    Public ch_Jiki1_1_Op1_1_Px, ch_Jiki1_1_Op1_1_Py, ch_Jiki1_1_Op1_1_Dx, ch_Jiki1_1_Op1_1_Dy As Integer
    ''' <summary>
    ''' Options 1 to 4 repeat the ship's field set under Op1_1 to Op1_4. A change to one copy has to
    ''' be made in all four, and in the ship's own fields, to keep them alike.
    ''' </summary>
    Public ch_Jiki1_1_Op1_1_Sx1_1, ch_Jiki1_1_Op1_1_Sx1_2, ch_Jiki1_1_Op1_1_Sy1_1, ch_Jiki1_1_Op1_1_Sy1_2 As Integer
    ''' <summary>
    ''' Option 1 has no copy of the ship's Bkf1_1 St, Lt and Rt trio or of its Bkf1_1 limit, so only
    ''' the names on these lines are repeated for each option.
    ''' </summary>
    Public ch_Jiki1_1_Op1_1_BkfCt1_1, ch_Jiki1_1_Op1_1_BkfCnt1_1 As Integer
    Public ch_Jiki1_1_Op1_1_BonBon, ch_Jiki1_1_Op1_1_BonBon_Cnt, ch_Jiki1_1_Op1_1_Active As Integer
    Public ch_Jiki1_1_Op1_1_Shot1_1_Py_Ft, ch_Jiki1_1_Op1_1_Shot1_1_Py_St As Integer

    'オプション2
    Public ch_Jiki1_1_Op1_2_Px, ch_Jiki1_1_Op1_2_Py, ch_Jiki1_1_Op1_2_Dx, ch_Jiki1_1_Op1_2_Dy As Integer
    ''' <summary>
    ''' Option 2 uses the same names as option 1, differing only in the Op1_2 prefix.
    ''' </summary>
    Public ch_Jiki1_1_Op1_2_Sx1_1, ch_Jiki1_1_Op1_2_Sx1_2, ch_Jiki1_1_Op1_2_Sy1_1, ch_Jiki1_1_Op1_2_Sy1_2 As Integer
    Public ch_Jiki1_1_Op1_2_BkfCt1_1, ch_Jiki1_1_Op1_2_BkfCnt1_1 As Integer
    Public ch_Jiki1_1_Op1_2_BonBon, ch_Jiki1_1_Op1_2_BonBon_Cnt, ch_Jiki1_1_Op1_2_Active As Integer
    Public ch_Jiki1_1_Op1_2_Shot1_1_Py_Ft, ch_Jiki1_1_Op1_2_Shot1_1_Py_St As Integer

    'オプション3
    Public ch_Jiki1_1_Op1_3_Px, ch_Jiki1_1_Op1_3_Py, ch_Jiki1_1_Op1_3_Dx, ch_Jiki1_1_Op1_3_Dy As Integer
    ''' <summary>
    ''' Option 3 follows the same pattern under the Op1_3 prefix.
    ''' </summary>
    Public ch_Jiki1_1_Op1_3_Sx1_1, ch_Jiki1_1_Op1_3_Sx1_2, ch_Jiki1_1_Op1_3_Sy1_1, ch_Jiki1_1_Op1_3_Sy1_2 As Integer
    Public ch_Jiki1_1_Op1_3_BkfCt1_1, ch_Jiki1_1_Op1_3_BkfCnt1_1 As Integer
    Public ch_Jiki1_1_Op1_3_BonBon, ch_Jiki1_1_Op1_3_BonBon_Cnt, ch_Jiki1_1_Op1_3_Active As Integer
    Public ch_Jiki1_1_Op1_3_Shot1_1_Py_Ft, ch_Jiki1_1_Op1_3_Shot1_1_Py_St As Integer

    'オプション4
    Public ch_Jiki1_1_Op1_4_Px, ch_Jiki1_1_Op1_4_Py, ch_Jiki1_1_Op1_4_Dx, ch_Jiki1_1_Op1_4_Dy As Integer
    ''' <summary>
    ''' Option 4 follows the same pattern under the Op1_4 prefix.
    ''' </summary>
    Public ch_Jiki1_1_Op1_4_Sx1_1, ch_Jiki1_1_Op1_4_Sx1_2, ch_Jiki1_1_Op1_4_Sy1_1, ch_Jiki1_1_Op1_4_Sy1_2 As Integer
    Public ch_Jiki1_1_Op1_4_BkfCt1_1, ch_Jiki1_1_Op1_4_BkfCnt1_1 As Integer
    Public ch_Jiki1_1_Op1_4_BonBon, ch_Jiki1_1_Op1_4_BonBon_Cnt, ch_Jiki1_1_Op1_4_Active As Integer
    Public ch_Jiki1_1_Op1_4_Shot1_1_Py_Ft, ch_Jiki1_1_Op1_4_Shot1_1_Py_St As Integer

    'ロックオン

    'レーザー

    '敵関連
    Public Const ch_Teki1_1_MAX As Integer = 125

    ''' <summary>
    ''' The MAX values of the M_Val groups alternate between 4 and 5, so each group has to be sized
    ''' and looped with its own constant, not a neighbour's.
    ''' </summary>
    Public Const ch_Teki1_1_M_Val1_1_0_MAX As Integer = 4
    ''' <summary>
    ''' Together with the group 0 constant just above, these give limits for four M_Val groups, 0 to
    ''' 3; visiting each group up to its own limit takes 4 + 5 + 4 + 5 = 18 steps.
    ''' </summary>
    Public Const ch_Teki1_1_M_Val1_1_1_MAX As Integer = 5
    Public Const ch_Teki1_1_M_Val1_1_2_MAX As Integer = 4
    Public Const ch_Teki1_1_M_Val1_1_3_MAX As Integer = 5

    ''' <summary>
    ''' The E_Val limits for groups 0 to 4 are all 5, so five groups at five each give 25 in total.
    ''' </summary>
    Public Const ch_Teki1_1_E_Val1_1_0_MAX As Integer = 5
    Public Const ch_Teki1_1_E_Val1_1_1_MAX As Integer = 5
    Public Const ch_Teki1_1_E_Val1_1_2_MAX As Integer = 5
    Public Const ch_Teki1_1_E_Val1_1_3_MAX As Integer = 5
    Public Const ch_Teki1_1_E_Val1_1_4_MAX As Integer = 5

    ''' <summary>
    ''' A single counter serves this whole two-dimensional group, unlike the per-group counter
    ''' arrays above.
    ''' </summary>
    Public ch_Teki1_1_55_Val36e_1_1_1_cnt As Integer
    ''' <summary>
    ''' Each counter is declared directly before its limit. Both Val36e limits are 3, and the
    ''' counters, being Integer fields, start at 0.
    ''' </summary>
    Public Const ch_Teki1_1_55_Val36e_1_1_1_MAX As Integer = 3
    Public ch_Teki1_1_55_Val36e_1_1_2_cnt As Integer
    Public Const ch_Teki1_1_55_Val36e_1_1_2_MAX As Integer = 3

    ''' <summary>
    ''' The 55 E_Val counters form two rows, 1_1 and 1_2, each indexed 0 to 4. That makes ten
    ''' counter and limit pairs, and every limit is 6.
    ''' </summary>
    Public ch_Teki1_1_55_E_Val1_1_0_cnt As Integer
    Public Const ch_Teki1_1_55_E_Val1_1_0_MAX As Integer = 6
    Public ch_Teki1_1_55_E_Val1_1_1_cnt As Integer
    Public Const ch_Teki1_1_55_E_Val1_1_1_MAX As Integer = 6
    Public ch_Teki1_1_55_E_Val1_1_2_cnt As Integer
    Public Const ch_Teki1_1_55_E_Val1_1_2_MAX As Integer = 6
    Public ch_Teki1_1_55_E_Val1_1_3_cnt As Integer
    Public Const ch_Teki1_1_55_E_Val1_1_3_MAX As Integer = 6
    Public ch_Teki1_1_55_E_Val1_1_4_cnt As Integer
    Public Const ch_Teki1_1_55_E_Val1_1_4_MAX As Integer = 6
    Public ch_Teki1_1_55_E_Val1_2_0_cnt As Integer
    Public Const ch_Teki1_1_55_E_Val1_2_0_MAX As Integer = 6
    Public ch_Teki1_1_55_E_Val1_2_1_cnt As Integer
    Public Const ch_Teki1_1_55_E_Val1_2_1_MAX As Integer = 6
    Public ch_Teki1_1_55_E_Val1_2_2_cnt As Integer
    Public Const ch_Teki1_1_55_E_Val1_2_2_MAX As Integer = 6
    Public ch_Teki1_1_55_E_Val1_2_3_cnt As Integer
    Public Const ch_Teki1_1_55_E_Val1_2_3_MAX As Integer = 6
    Public ch_Teki1_1_55_E_Val1_2_4_cnt As Integer
    Public Const ch_Teki1_1_55_E_Val1_2_4_MAX As Integer = 6

    ''' <summary>
    ''' The 55 C_Val set has ten counter and limit pairs, indexed 0 to 9 under row 1_1 only, each
    ''' with limit 12, so ten groups of 12 give 120.
    ''' </summary>
    Public ch_Teki1_1_55_C_Val1_1_0_cnt As Integer
    Public Const ch_Teki1_1_55_C_Val1_1_0_MAX As Integer = 12
    Public ch_Teki1_1_55_C_Val1_1_1_cnt As Integer
    Public Const ch_Teki1_1_55_C_Val1_1_1_MAX As Integer = 12
    Public ch_Teki1_1_55_C_Val1_1_2_cnt As Integer
    Public Const ch_Teki1_1_55_C_Val1_1_2_MAX As Integer = 12
    Public ch_Teki1_1_55_C_Val1_1_3_cnt As Integer
    Public Const ch_Teki1_1_55_C_Val1_1_3_MAX As Integer = 12
    Public ch_Teki1_1_55_C_Val1_1_4_cnt As Integer
    Public Const ch_Teki1_1_55_C_Val1_1_4_MAX As Integer = 12
    Public ch_Teki1_1_55_C_Val1_1_5_cnt As Integer
    Public Const ch_Teki1_1_55_C_Val1_1_5_MAX As Integer = 12
    Public ch_Teki1_1_55_C_Val1_1_6_cnt As Integer
    Public Const ch_Teki1_1_55_C_Val1_1_6_MAX As Integer = 12
    Public ch_Teki1_1_55_C_Val1_1_7_cnt As Integer
    Public Const ch_Teki1_1_55_C_Val1_1_7_MAX As Integer = 12
    Public ch_Teki1_1_55_C_Val1_1_8_cnt As Integer
    Public Const ch_Teki1_1_55_C_Val1_1_8_MAX As Integer = 12
    Public ch_Teki1_1_55_C_Val1_1_9_cnt As Integer
    Public Const ch_Teki1_1_55_C_Val1_1_9_MAX As Integer = 12

    'アイテム
    Public Const ch_Item1_1_MAX As Integer = 0
    'コインアイテム
    Public Const ch_CoinItem1_1_MAX As Integer = 5

    '表示文字
    Public ch_GameStart1_1_Px, ch_GameStart1_1_Py, ch_GameStart1_1_Dx, ch_GameStart1_1_Dy As Integer
    ''' <summary>
    ''' Warning, GameClear, GameOver and StaffRoll each repeat the GameStart set of Px, Py, Dx, Dy,
    ''' so all five message entries share one field shape.
    ''' </summary>
    Public ch_Warning1_1_Px, ch_Warning1_1_Py, ch_Warning1_1_Dx, ch_Warning1_1_Dy As Integer
    Public ch_GameClear1_1_Px, ch_GameClear1_1_Py, ch_GameClear1_1_Dx, ch_GameClear1_1_Dy As Integer
    Public ch_GameOver1_1_Px, ch_GameOver1_1_Py, ch_GameOver1_1_Dx, ch_GameOver1_1_Dy As Integer
    Public ch_StaffRoll1_1_Px, ch_StaffRoll1_1_Py, ch_StaffRoll1_1_Dx, ch_StaffRoll1_1_Dy As Integer

#End Region

    ''' <summary>
    ''' It is declared without an initializer, so it stays Nothing until assigned. Because its type
    ''' is the interface, any IContainer implementation can be stored here.
    ''' </summary>
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Friend limits these controls to code in the same assembly. WithEvents lets methods with a
    ''' Handles clause on these names receive their events, and assigning a new PictureBox to the
    ''' field moves those handlers to the new object.
    ''' </summary>
    Friend WithEvents picLmis0_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picTitle01 As System.Windows.Forms.PictureBox
    Friend WithEvents picJikiSelect1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picJikiSelect1_2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The picTeki1 controls run from 7 to 30, with 22 and 17 declared last. Field order does not
    ''' affect lookup by name.
    ''' </summary>
    Friend WithEvents picTeki1_7 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_8 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_9 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_10 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_11 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_12 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_13 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_14 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_15 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_16 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_18 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_19 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_20 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_21 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_23 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_24 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_25 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_26 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_27 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_28 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_29 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_30 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_22 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_17 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Like every control field here, this declares only a reference, so it is Nothing until a
    ''' PictureBox is assigned to it.
    ''' </summary>
    Friend WithEvents picZak52_M1_1_0 As System.Windows.Forms.PictureBox
    Friend WithEvents picMyshot1ygy_k1_1s As System.Windows.Forms.PictureBox
    Friend WithEvents picMyshot1ygy_k1_2s As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' These four V36 controls cover the combinations 1_1, 1_2, 2_1 and 2_2 of two indices that
    ''' each take two values.
    ''' </summary>
    Friend WithEvents picV36_b1_1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picV36_b1_1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picV36_b1_2_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picV36_b1_2_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picItem1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picItem1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack0_3_0_s0_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack0_3_0_s0_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack0_3_0_s0_4 As System.Windows.Forms.PictureBox
    Friend WithEvents picE_Val1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picE_Val1_1_1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' These four picture boxes are named after the same messages as four of the coordinate sets
    ''' declared above.
    ''' </summary>
    Friend WithEvents picWarning1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picGameClear1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picGameOver1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picGameStart1_1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' With picLmis0_2 at the top of the list, the Lmis picture boxes cover the numbers 2 to 6 with
    ''' none skipped.
    ''' </summary>
    Friend WithEvents picLmis0_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picLmis0_4 As System.Windows.Forms.PictureBox
    Friend WithEvents picLmis0_5 As System.Windows.Forms.PictureBox
    Friend WithEvents picLmis0_6 As System.Windows.Forms.PictureBox

End Class
