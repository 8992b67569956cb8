<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Windows フォーム デザイナーで必要です。
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' System.Windows.Forms.Timer raises Tick on the UI thread through the message loop. Game-state
    ''' fields changed inside Tick therefore never run at the same time as a click or paint handler
    ''' on this form. A slow Tick delays painting and input until it returns.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    ''' <summary>
    ''' These are WithEvents fields, so any Handles clause that names one is bound to whatever
    ''' control the field holds at the time. Assigning a different PictureBox moves those handlers
    ''' to the new control, and assigning Nothing detaches them.
    ''' </summary>
    Friend WithEvents picOnScreen1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Friend fields can be read and reassigned by any code in the same assembly, not only by this
    ''' class. Renaming one therefore breaks those uses as well as any Handles clause that names it.
    ''' </summary>
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' picTitle01 through picTitle07 are seven separate fields with no array joining them. Code
    ''' that treats them as a set must list each field itself, and adding an eighth means adding a
    ''' declaration and updating every such list.
    ''' </summary>
    Friend WithEvents picTitle01 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The picBack1_n fields run from 0 to 4, but 1_3 and 1_4 are declared further down.
    ''' Declaration order inside the class has no effect on behaviour, so the split is harmless.
    ''' </summary>
    Friend WithEvents picBack1_0 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack1_2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' picJiki1_1 and picJiki1_2 pair with the _Op1_1 fields below. Each is a separate PictureBox
    ''' reference, so swapping the image shown means changing the control itself or its Image, not
    ''' an index.
    ''' </summary>
    Friend WithEvents picJiki1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picJiki1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picJiki1_1_Op1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picJiki1_2_Op1_1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' picJiki1_1Shot1_1 and the Shot1_2 to Shot1_6 fields further down make six numbered from 1.
    ''' Loops over them start at 1, unlike the 0-based picBack and picL_Val groups.
    ''' </summary>
    Friend WithEvents picJiki1_1Shot1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picMyshot1yg As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The ten picBakuhatu1_n fields are numbered 1 through 10 with no 0. Any code that picks one
    ''' by building a number has to stay within that range.
    ''' </summary>
    Friend WithEvents picBakuhatu1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picBakuhatu1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picBakuhatu1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picBakuhatu1_4 As System.Windows.Forms.PictureBox
    Friend WithEvents picBakuhatu1_5 As System.Windows.Forms.PictureBox
    Friend WithEvents picBakuhatu1_6 As System.Windows.Forms.PictureBox
    Friend WithEvents picBakuhatu1_7 As System.Windows.Forms.PictureBox
    Friend WithEvents picBakuhatu1_8 As System.Windows.Forms.PictureBox
    Friend WithEvents picBakuhatu1_9 As System.Windows.Forms.PictureBox
    Friend WithEvents picBakuhatu1_10 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_4 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_5 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The Tzak group has four _Op1_n fields and three _Zero1_n fields, each numbered from 1. The
    ''' two counts differ, so code that walks both cannot share one loop bound.
    ''' </summary>
    Friend WithEvents picTzak_Op1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picTzak_Op1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picTzak_Op1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picTzak_Op1_4 As System.Windows.Forms.PictureBox
    Friend WithEvents picTzak_Zero1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picTzak_Zero1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picTzak_Zero1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picE_Val1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picMyshot1ygy_k1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack1_4 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The picB_Laser fields start at 1_4 and end at 1_6. No 1_1 to 1_3 fields exist in this class,
    ''' so a loop from 1 would refer to names that do not exist here.
    ''' </summary>
    Friend WithEvents picB_Laser1_4 As System.Windows.Forms.PictureBox
    Friend WithEvents picB_Laser1_5 As System.Windows.Forms.PictureBox
    Friend WithEvents picB_Laser1_6 As System.Windows.Forms.PictureBox
    Friend WithEvents picMyshot1ygb As System.Windows.Forms.PictureBox
    Friend WithEvents picMyshot1ygy As System.Windows.Forms.PictureBox
    Friend WithEvents picM_Val1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picMyshot1ygr_k1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picMyshot1ygb_k1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picM_Val1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picMyshot1ygr_k1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picTitle02 As System.Windows.Forms.PictureBox
    Friend WithEvents picTitle03 As System.Windows.Forms.PictureBox
    Friend WithEvents picTitle04 As System.Windows.Forms.PictureBox
    Friend WithEvents picTitle05 As System.Windows.Forms.PictureBox
    Friend WithEvents picTitle06 As System.Windows.Forms.PictureBox
    Friend WithEvents picTitle07 As System.Windows.Forms.PictureBox
    Friend WithEvents picZayBon3 As System.Windows.Forms.PictureBox
    Friend WithEvents picZak52_M1_1_0 As System.Windows.Forms.PictureBox
    Friend WithEvents picJiki1_1Shot1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picJiki1_1Shot1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picJiki1_1Shot1_4 As System.Windows.Forms.PictureBox
    Friend WithEvents picJiki1_1Shot1_5 As System.Windows.Forms.PictureBox
    Friend WithEvents picJiki1_1Shot1_6 As System.Windows.Forms.PictureBox
    Friend WithEvents picWarning1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picClear1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picStart1_1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Nine picL_Val1_8_b_1_1_n fields, suffixed 0 through 8, share their suffixes with the nine
    ''' ch_Teki1_1_L_Val1_8_b_1_1_n_MAX constants declared below.
    ''' </summary>
    Friend WithEvents picL_Val1_8_b_1_1_0 As System.Windows.Forms.PictureBox
    Friend WithEvents picL_Val1_8_b_1_1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picL_Val1_8_b_1_1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picL_Val1_8_b_1_1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picL_Val1_8_b_1_1_4 As System.Windows.Forms.PictureBox
    Friend WithEvents picL_Val1_8_b_1_1_5 As System.Windows.Forms.PictureBox
    Friend WithEvents picL_Val1_8_b_1_1_6 As System.Windows.Forms.PictureBox
    Friend WithEvents picL_Val1_8_b_1_1_7 As System.Windows.Forms.PictureBox
    Friend WithEvents picL_Val1_8_b_1_1_8 As System.Windows.Forms.PictureBox
    Friend WithEvents picV36_B_1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picV36_B_1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picJiki1_1_Bk1_1 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' The four Ptn fields form a 2 by 2 naming grid: Ptn1_1, Ptn1_2, Ptn2_1 and Ptn2_2. Each is
    ''' still an independent control reference.
    ''' </summary>
    Friend WithEvents picBack1_2_Ptn1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack1_2_Ptn1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack1_2_Ptn2_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack1_2_Ptn2_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack1_0_Ob1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack1_1_Ob1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picCoin1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picItem1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picItem1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picZayBonG1 As System.Windows.Forms.PictureBox
    Friend WithEvents picMyshot1ygg As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' picJ_Laser1_4 has no 1_1 to 1_3 counterparts here, the same gap as the picB_Laser fields.
    ''' </summary>
    Friend WithEvents picJ_Laser1_4 As System.Windows.Forms.PictureBox
    Friend WithEvents picMyshot1yg_k1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picMyshot1yg_k1_2 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Public Integer fields need no initialiser; each starts at 0 when the form is constructed.
    ''' Until something assigns them, every Px, Py, Dx and Dy in these groups reads as zero. Any
    ''' code holding a Form1 reference can write them, and nothing here checks the values.
    ''' </summary>
    Public ch_Back1_0_Px As Integer
    Public ch_Back1_0_Py As Integer
    Public ch_Back1_0_Dx As Integer
    Public ch_Back1_0_Dy As Integer

    ''' <summary>
    ''' Same four-field layout as the ch_Back1_0 group. Code that handles both groups alike must be
    ''' kept in step by hand.
    ''' </summary>
    Public ch_Back1_1_Px As Integer
    Public ch_Back1_1_Py As Integer
    Public ch_Back1_1_Dx As Integer
    Public ch_Back1_1_Dy As Integer

    ''' <summary>
    ''' Being Integer, a position stepped by a delta moves in whole units only. For example, Px 10
    ''' with Dx 3 goes 10, 13, 16, and no fraction can be stored.
    ''' </summary>
    Public ch_Back1_2_Px As Integer
    Public ch_Back1_2_Py As Integer
    Public ch_Back1_2_Dx As Integer
    Public ch_Back1_2_Dy As Integer

    ''' <summary>
    ''' ch_Back0_1 extends the Px/Py/Dx/Dy layout with one Sxyt field, paired Sx and Sy fields, and
    ''' the BkfCt and BkfCnt pair. The ch_Jiki1_1 group repeats that layout without Sxyt.
    ''' </summary>
    Public ch_Back0_1_Px As Integer
    Public ch_Back0_1_Py As Integer
    Public ch_Back0_1_Dx As Integer
    Public ch_Back0_1_Dy As Integer
    Public ch_Back0_1_Sxyt1_1 As Integer
    Public ch_Back0_1_Sx1_1 As Integer
    Public ch_Back0_1_Sx1_2 As Integer
    Public ch_Back0_1_Sy1_1 As Integer
    Public ch_Back0_1_Sy1_2 As Integer
    ''' <summary>
    ''' BkfCt1_1 and BkfCnt1_1 are distinct fields whose names differ by two letters. Writing to one
    ''' when the other is meant compiles without complaint.
    ''' </summary>
    Public ch_Back0_1_BkfCt1_1 As Integer
    Public ch_Back0_1_BkfCnt1_1 As Integer

    ''' <summary>
    ''' Active is declared as Integer, not Boolean, so it can hold more than two values. Every
    ''' reader and writer has to agree on which numbers count as on and off.
    ''' </summary>
    Public ch_Jiki1_1_Bk1_1_Px As Integer
    Public ch_Jiki1_1_Bk1_1_Py As Integer
    Public ch_Jiki1_1_Bk1_1_Dx As Integer
    Public ch_Jiki1_1_Bk1_1_Dy As Integer
    Public ch_Jiki1_1_Bk1_1_Active As Integer

    Public ch_Jiki1_1_Px As Integer
    Public ch_Jiki1_1_Py As Integer
    Public ch_Jiki1_1_Dx As Integer
    Public ch_Jiki1_1_Dy As Integer
    Public ch_Jiki1_1_Sx1_1 As Integer
    Public ch_Jiki1_1_Sx1_2 As Integer
    Public ch_Jiki1_1_Sy1_1 As Integer
    Public ch_Jiki1_1_Sy1_2 As Integer
    Public ch_Jiki1_1_BkfCt1_1 As Integer
    Public ch_Jiki1_1_BkfCnt1_1 As Integer

    ''' <summary>
    ''' BonBon and BonBon_Cnt are independent Integers. Resetting one leaves the other at whatever
    ''' value it last held.
    ''' </summary>
    Public ch_Jiki1_1_BonBon As Integer
    Public ch_Jiki1_1_BonBon_Cnt As Integer
    Public ch_Jiki1_1_Active As Integer

    ''' <summary>
    ''' The Py_Ft and Py_St pair recurs for the Op1_0 and OP1_1 shots just below. The same Ft/St
    ''' suffix pair also ends each Val group further down.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Py_Ft As Integer
    Public ch_Jiki1_1_Shot1_1_Py_St As Integer

    ''' <summary>
    ''' Each field in this group is a scalar, so the group holds the state of one laser only. A
    ''' second laser at the same time needs its own set of fields, not a larger bound.
    ''' </summary>
    Public ch_Jiki1_1_J_Laser1_1_Px As Integer
    Public ch_Jiki1_1_J_Laser1_1_Py As Integer
    Public ch_Jiki1_1_J_Laser1_1_Dx As Integer
    Public ch_Jiki1_1_J_Laser1_1_Dy As Integer
    Public ch_Jiki1_1_J_Laser1_1_Active As Integer
    ''' <summary>
    ''' acnt, acnt2 and cnt are three separate counters that all start at 0. Nothing ties them to
    ''' one another, so each has to be reset on its own.
    ''' </summary>
    Public ch_Jiki1_1_J_Laser1_1_acnt As Integer
    Public ch_Jiki1_1_J_Laser1_1_acnt2 As Integer
    Public ch_Jiki1_1_J_Laser1_1_cnt As Integer
    Public ch_Jiki1_1_J_Laser1_1_Ft As Integer

    ''' <summary>
    ''' The _0 and _1 laser groups are separate scalar sets with identical layout. Code that resets
    ''' or moves one usually has to do the same to the other, or the two drift apart.
    ''' </summary>
    Public ch_Jiki1_1_Op1_1_0_J_Laser1_1_Px As Integer
    Public ch_Jiki1_1_Op1_1_0_J_Laser1_1_Py As Integer
    Public ch_Jiki1_1_Op1_1_0_J_Laser1_1_Dx As Integer
    Public ch_Jiki1_1_Op1_1_0_J_Laser1_1_Dy As Integer
    ''' <summary>
    ''' This Active field is distinct from ch_Jiki1_1_J_Laser1_1_Active. Setting one has no effect
    ''' on the other.
    ''' </summary>
    Public ch_Jiki1_1_Op1_1_0_J_Laser1_1_Active As Integer
    Public ch_Jiki1_1_Op1_1_0_J_Laser1_1_acnt As Integer
    Public ch_Jiki1_1_Op1_1_0_J_Laser1_1_acnt2 As Integer
    Public ch_Jiki1_1_Op1_1_0_J_Laser1_1_cnt As Integer
    Public ch_Jiki1_1_Op1_1_0_J_Laser1_1_Ft As Integer

    ''' <summary>
    ''' Mirrors the Op1_1_0 group field for field, down to the trailing Ft.
    ''' </summary>
    Public ch_Jiki1_1_Op1_1_1_J_Laser1_1_Px As Integer
    Public ch_Jiki1_1_Op1_1_1_J_Laser1_1_Py As Integer
    Public ch_Jiki1_1_Op1_1_1_J_Laser1_1_Dx As Integer
    Public ch_Jiki1_1_Op1_1_1_J_Laser1_1_Dy As Integer
    Public ch_Jiki1_1_Op1_1_1_J_Laser1_1_Active As Integer
    Public ch_Jiki1_1_Op1_1_1_J_Laser1_1_acnt As Integer
    Public ch_Jiki1_1_Op1_1_1_J_Laser1_1_acnt2 As Integer
    Public ch_Jiki1_1_Op1_1_1_J_Laser1_1_cnt As Integer
    Public ch_Jiki1_1_Op1_1_1_J_Laser1_1_Ft As Integer

    Public ch_Jiki1_1_Op1_0_Shot1_1_Py_Ft As Integer
    Public ch_Jiki1_1_Op1_0_Shot1_1_Py_St As Integer


    ''' <summary>
    ''' Visual Basic identifiers are case-insensitive, so a reference spelled with Op1_1 binds to
    ''' this OP1_1 field. Declaring another field whose name differs only in case would be a
    ''' duplicate-name error.
    ''' </summary>
    Public ch_Jiki1_1_OP1_1_Shot1_1_Py_Ft As Integer
    Public ch_Jiki1_1_OP1_1_Shot1_1_Py_St As Integer


    Public ch_Jiki1_1_Val36e_1_1_Ft As Integer
    Public ch_Jiki1_1_Val36e_1_1_St As Integer
    ''' <summary>
    ''' Const values are fixed at compile time. Changing one alters only the code that reads the
    ''' constant, and arrays already allocated keep their old size until ReDim runs again.
    ''' </summary>
    Public Const ch_Jiki1_1_Val36e_1_1_MAX1_1 As Integer = 6
    ''' <summary>
    ''' Read as upper bounds, 6 and 36 give 7 by 37, which is 259 slots.
    ''' </summary>
    Public Const ch_Jiki1_1_Val36e_1_1_MAX1_2 As Integer = 36

    Public ch_Jiki1_1_Val9n_1_1_Ft As Integer
    Public ch_Jiki1_1_Val9n_1_1_St As Integer
    ''' <summary>
    ''' Read as upper bounds, 34 and 9 give 35 by 10, which is 350 slots.
    ''' </summary>
    Public Const ch_Jiki1_1_Val9n_1_1_MAX1_1 As Integer = 34
    Public Const ch_Jiki1_1_Val9n_1_1_MAX1_2 As Integer = 9

    Public ch_Jiki1_1_Op1_1_Val5n_1_1_0_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val5n_1_1_0_St As Integer
    ''' <summary>
    ''' 34 and 5 give 35 by 6, which is 210 slots. The _1 copy below has the same pair, so the two
    ''' stay equal only while both are edited together.
    ''' </summary>
    Public Const ch_Jiki1_1_Op1_1_Val5n_1_1_0_MAX1_1 As Integer = 34
    Public Const ch_Jiki1_1_Op1_1_Val5n_1_1_0_MAX1_2 As Integer = 5

    Public ch_Jiki1_1_Op1_1_Val5n_1_1_1_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val5n_1_1_1_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val5n_1_1_1_MAX1_1 As Integer = 34
    Public Const ch_Jiki1_1_Op1_1_Val5n_1_1_1_MAX1_2 As Integer = 5

    Public ch_Jiki1_1_Op1_1_Val5nh_1_1_0_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val5nh_1_1_0_St As Integer
    ''' <summary>
    ''' The nh variants repeat the 34 and 5 pair of the n variants.
    ''' </summary>
    Public Const ch_Jiki1_1_Op1_1_Val5nh_1_1_0_MAX1_1 As Integer = 34
    Public Const ch_Jiki1_1_Op1_1_Val5nh_1_1_0_MAX1_2 As Integer = 5

    Public ch_Jiki1_1_Op1_1_Val5nh_1_1_1_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val5nh_1_1_1_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val5nh_1_1_1_MAX1_1 As Integer = 34
    Public Const ch_Jiki1_1_Op1_1_Val5nh_1_1_1_MAX1_2 As Integer = 5

    Public ch_Jiki1_1_Op1_1_Val5nt_1_1_0_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val5nt_1_1_0_St As Integer
    ''' <summary>
    ''' MAX1_2 drops to 4 here, so 35 by 5 gives 175 slots.
    ''' </summary>
    Public Const ch_Jiki1_1_Op1_1_Val5nt_1_1_0_MAX1_1 As Integer = 34
    Public Const ch_Jiki1_1_Op1_1_Val5nt_1_1_0_MAX1_2 As Integer = 4

    Public ch_Jiki1_1_Op1_1_Val5nt_1_1_1_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val5nt_1_1_1_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val5nt_1_1_1_MAX1_1 As Integer = 34
    Public Const ch_Jiki1_1_Op1_1_Val5nt_1_1_1_MAX1_2 As Integer = 4

    Public ch_Jiki1_1_Op1_1_Val5nth_1_1_0_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val5nth_1_1_0_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val5nth_1_1_0_MAX1_1 As Integer = 34
    Public Const ch_Jiki1_1_Op1_1_Val5nth_1_1_0_MAX1_2 As Integer = 4

    Public ch_Jiki1_1_Op1_1_Val5nth_1_1_1_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val5nth_1_1_1_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val5nth_1_1_1_MAX1_1 As Integer = 34
    Public Const ch_Jiki1_1_Op1_1_Val5nth_1_1_1_MAX1_2 As Integer = 4

    Public ch_Jiki1_1_Op1_1_Val1nt_1_1_0_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val1nt_1_1_0_St As Integer
    ''' <summary>
    ''' A MAX1_2 of 0 leaves one slot in that dimension, so 35 by 1 gives 35. The four Val1nt_1_1_0
    ''' to _3 groups all share these values.
    ''' </summary>
    Public Const ch_Jiki1_1_Op1_1_Val1nt_1_1_0_MAX1_1 As Integer = 34
    Public Const ch_Jiki1_1_Op1_1_Val1nt_1_1_0_MAX1_2 As Integer = 0

    Public ch_Jiki1_1_Op1_1_Val1nt_1_1_1_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val1nt_1_1_1_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val1nt_1_1_1_MAX1_1 As Integer = 34
    Public Const ch_Jiki1_1_Op1_1_Val1nt_1_1_1_MAX1_2 As Integer = 0

    Public ch_Jiki1_1_Op1_1_Val1nt_1_1_2_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val1nt_1_1_2_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val1nt_1_1_2_MAX1_1 As Integer = 34
    Public Const ch_Jiki1_1_Op1_1_Val1nt_1_1_2_MAX1_2 As Integer = 0

    Public ch_Jiki1_1_Op1_1_Val1nt_1_1_3_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val1nt_1_1_3_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val1nt_1_1_3_MAX1_1 As Integer = 34
    Public Const ch_Jiki1_1_Op1_1_Val1nt_1_1_3_MAX1_2 As Integer = 0

    Public ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_St As Integer
    ''' <summary>
    ''' 5 and 0 give 6 by 1, which is 6 slots.
    ''' </summary>
    Public Const ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_MAX1_1 As Integer = 5
    Public Const ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_MAX1_2 As Integer = 0

    Public ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_MAX1_1 As Integer = 5
    Public Const ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_MAX1_2 As Integer = 0

    Public ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_MAX1_1 As Integer = 5
    ''' <summary>
    ''' 5 and 36 give 6 by 37, which is 222 slots.
    ''' </summary>
    Public Const ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_MAX1_2 As Integer = 36

    Public ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_MAX1_1 As Integer = 5
    Public Const ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_MAX1_2 As Integer = 36

    Public ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_MAX1_1 As Integer = 5
    Public Const ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_MAX1_2 As Integer = 0

    Public ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_MAX1_1 As Integer = 5
    Public Const ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_MAX1_2 As Integer = 0

    Public ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_MAX1_1 As Integer = 5
    Public Const ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_MAX1_2 As Integer = 4
    ''' <summary>
    ''' This group adds a third bound. Read as upper bounds, 5, 4 and 5 give 6 by 5 by 6, which is
    ''' 180 slots.
    ''' </summary>
    Public Const ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_MAX1_3 As Integer = 5

    Public ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_MAX1_1 As Integer = 5
    Public Const ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_MAX1_2 As Integer = 4
    Public Const ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_MAX1_3 As Integer = 5

    Public ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_MAX1_1 As Integer = 5
    Public Const ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_MAX1_2 As Integer = 0

    Public ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_MAX1_1 As Integer = 5
    Public Const ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_MAX1_2 As Integer = 0

    Public ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_MAX1_1 As Integer = 5
    Public Const ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_MAX1_2 As Integer = 16
    ''' <summary>
    ''' 5, 16 and 4 give 6 by 17 by 5, which is 510 slots.
    ''' </summary>
    Public Const ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_MAX1_3 As Integer = 4

    Public ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_MAX1_1 As Integer = 5
    Public Const ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_MAX1_2 As Integer = 16
    Public Const ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_MAX1_3 As Integer = 4

    Public ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_MAX1_1 As Integer = 5
    Public Const ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_MAX1_2 As Integer = 0

    Public ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_MAX1_1 As Integer = 5
    Public Const ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_MAX1_2 As Integer = 0

    Public ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_MAX1_1 As Integer = 5
    Public Const ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_MAX1_2 As Integer = 16
    ''' <summary>
    ''' With MAX1_3 at 1, 6 by 17 by 2 gives 204 slots.
    ''' </summary>
    Public Const ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_MAX1_3 As Integer = 1

    Public ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_MAX1_1 As Integer = 5
    Public Const ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_MAX1_2 As Integer = 16
    Public Const ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_MAX1_3 As Integer = 1

    Public ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_MAX1_1 As Integer = 5
    Public Const ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_MAX1_2 As Integer = 0

    Public ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_MAX1_1 As Integer = 5
    Public Const ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_MAX1_2 As Integer = 0

    Public ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_MAX1_1 As Integer = 5
    Public Const ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_MAX1_2 As Integer = 16
    ''' <summary>
    ''' With MAX1_3 at 2, 6 by 17 by 3 gives 306 slots.
    ''' </summary>
    Public Const ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_MAX1_3 As Integer = 2

    Public ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_Ft As Integer
    Public ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_St As Integer
    Public Const ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_MAX1_1 As Integer = 5
    Public Const ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_MAX1_2 As Integer = 16
    Public Const ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_MAX1_3 As Integer = 2

    ''' <summary>
    ''' As an upper bound, 110 allows indexes 0 through 110, which is 111 slots.
    ''' </summary>
    Public Const ch_Teki1_1_MAX As Integer = 110
    ''' <summary>
    ''' Read as an upper bound, 7 gives 8 slots. Paired with ch_Teki1_1_MAX, 111 by 8 gives 888.
    ''' </summary>
    Public Const ch_Teki1_1_Bkf1_1_MAX As Integer = 7
    ''' <summary>
    ''' The three E55_B_Laser groups are scalars, so each can track only one laser at a time,
    ''' whatever the enemy count.
    ''' </summary>
    Public ch_Teki1_1_E55_B_Laser1_1_Px As Integer
    ''' <summary>
    ''' Unlike the J_Laser groups above, these E55 laser groups have no Ft field. Each has eight
    ''' fields: position, delta, Active and three counters.
    ''' </summary>
    Public ch_Teki1_1_E55_B_Laser1_1_Py As Integer
    Public ch_Teki1_1_E55_B_Laser1_1_Dx As Integer
    Public ch_Teki1_1_E55_B_Laser1_1_Dy As Integer
    Public ch_Teki1_1_E55_B_Laser1_1_Active As Integer
    Public ch_Teki1_1_E55_B_Laser1_1_acnt As Integer
    Public ch_Teki1_1_E55_B_Laser1_1_acnt2 As Integer
    Public ch_Teki1_1_E55_B_Laser1_1_cnt As Integer
    ''' <summary>
    ''' Second E55 laser group with the same eight fields. Copying the 1_1 handling to it means
    ''' renaming every field.
    ''' </summary>
    Public ch_Teki1_1_E55_B_Laser1_2_Px As Integer
    Public ch_Teki1_1_E55_B_Laser1_2_Py As Integer
    Public ch_Teki1_1_E55_B_Laser1_2_Dx As Integer
    Public ch_Teki1_1_E55_B_Laser1_2_Dy As Integer
    Public ch_Teki1_1_E55_B_Laser1_2_Active As Integer
    Public ch_Teki1_1_E55_B_Laser1_2_acnt As Integer
    Public ch_Teki1_1_E55_B_Laser1_2_acnt2 As Integer
    Public ch_Teki1_1_E55_B_Laser1_2_cnt As Integer
    ''' <summary>
    ''' Third and last E55 laser group declared in this class.
    ''' </summary>
    Public ch_Teki1_1_E55_B_Laser1_3_Px As Integer
    Public ch_Teki1_1_E55_B_Laser1_3_Py As Integer
    Public ch_Teki1_1_E55_B_Laser1_3_Dx As Integer
    Public ch_Teki1_1_E55_B_Laser1_3_Dy As Integer
    Public ch_Teki1_1_E55_B_Laser1_3_Active As Integer
    Public ch_Teki1_1_E55_B_Laser1_3_acnt As Integer
    Public ch_Teki1_1_E55_B_Laser1_3_acnt2 As Integer
    Public ch_Teki1_1_E55_B_Laser1_3_cnt As Integer
    ''' <summary>
    ''' As an upper bound, 6 gives 7 slots in that dimension.
    ''' </summary>
    Public Const ch_Teki1_1_M_Val1_1_0_MAX As Integer = 6
    ''' <summary>
    ''' Nine separately named constants all equal 6. Changing one leaves the rest unchanged, so code
    ''' that assumes they match has to be updated with it.
    ''' </summary>
    Public Const ch_Teki1_1_E_Val1_1_0_MAX As Integer = 6
    Public Const ch_Teki1_1_E_Val1_1_1_MAX As Integer = 6
    Public Const ch_Teki1_1_E_Val1_1_2_MAX As Integer = 6
    Public Const ch_Teki1_1_E_Val1_1_3_MAX As Integer = 6
    Public Const ch_Teki1_1_E_Val1_1_4_MAX As Integer = 6
    Public Const ch_Teki1_1_E_Val1_1_5_MAX As Integer = 6
    Public Const ch_Teki1_1_E_Val1_1_6_MAX As Integer = 6
    Public Const ch_Teki1_1_E_Val1_1_7_MAX As Integer = 6
    Public Const ch_Teki1_1_E_Val1_1_8_MAX As Integer = 6
    ''' <summary>
    ''' The nine L_Val bounds also all equal 6, kept separate from the E_Val bounds above.
    ''' </summary>
    Public Const ch_Teki1_1_L_Val1_8_b_1_1_0_MAX As Integer = 6
    Public Const ch_Teki1_1_L_Val1_8_b_1_1_1_MAX As Integer = 6
    Public Const ch_Teki1_1_L_Val1_8_b_1_1_2_MAX As Integer = 6
    Public Const ch_Teki1_1_L_Val1_8_b_1_1_3_MAX As Integer = 6
    Public Const ch_Teki1_1_L_Val1_8_b_1_1_4_MAX As Integer = 6
    Public Const ch_Teki1_1_L_Val1_8_b_1_1_5_MAX As Integer = 6
    Public Const ch_Teki1_1_L_Val1_8_b_1_1_6_MAX As Integer = 6
    Public Const ch_Teki1_1_L_Val1_8_b_1_1_7_MAX As Integer = 6
    Public Const ch_Teki1_1_L_Val1_8_b_1_1_8_MAX As Integer = 6
    ''' <summary>
    ''' A MAX of 0 still allows index 0, so as a bound this gives one slot in that dimension.
    ''' </summary>
    Public Const ch_Item1_1_MAX As Integer = 0
    ''' <summary>
    ''' As an upper bound, 7 gives 8 slots, indexes 0 through 7.
    ''' </summary>
    Public Const ch_CoinItem1_1_MAX As Integer = 7

End Class
