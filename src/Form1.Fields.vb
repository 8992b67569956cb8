' Declares the play state of one Windows Forms window as scalar counters plus a large set of
' fixed-size arrays, mostly Integer with a few Double, and a constructor that builds the window's
' controls. The arrays are grouped by a shared name prefix, and most members of a group are
' declared with the same bounds. As a result, one index, or one index pair or triple, reaches the
' matching x, y, dx, dy, active and counter slots in every member. Each array is allocated at its
' declared size when a Form1 is constructed and starts zero-filled. Nothing in this part resizes
' an array, so an index past a declared upper bound throws IndexOutOfRangeException. Among the
' fields, only the m_ ones are Public; each Dim field is Private to Form1 and its partial
' declarations.
Partial Public Class Form1

    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Public, unlike the Dim fields further down, so code outside Form1 can read or assign it. It
    ''' starts at 1, not at the Integer default of 0.
    ''' </summary>
    Public m_Back_No As Integer = 1     '背景番号

    ''' <summary>
    ''' Also Public and also initialized to 1. The initializer runs once per Form1 instance, so any
    ''' other value comes only from an assignment.
    ''' </summary>
    Public m_Jiki_No As Integer = 1     '自機番号
    ''' <summary>
    ''' An Integer rather than a Boolean, so it can hold values other than 0 and 1. Like the two
    ''' fields above, it starts at 1.
    ''' </summary>
    Public m_Laser_On As Integer = 1    'レーザーon/off

    ''' <summary>
    ''' Starts at 0 for each new Form1. As an Integer its largest value is 2,147,483,647.
    ''' </summary>
    Public m_GameTime As Integer = 0    'ゲーム時間
    ''' <summary>
    ''' Begins at 0 and shares the Integer ceiling of 2,147,483,647 with the other counters here.
    ''' </summary>
    Public m_Score As Integer = 0       'スコア

    ''' <summary>
    ''' An ordinary instance field, so its value lives only as long as the Form1 object. Nothing in
    ''' this part keeps it from one run to the next.
    ''' </summary>
    Public m_HiScore As Integer = 0     'ハイスコア

    ''' <summary>
    ''' A class-level Dim declares a Private field, and every field from here to the end of the
    ''' class is declared with Dim. WG1366 holds 1366; its name repeats the number, so changing only
    ''' the value would leave the name stating the old one.
    ''' </summary>
    Dim WG1366 As Integer = 1366
    ''' <summary>
    ''' Together with WG1366 this gives 1366 x 768 = 1,049,088 pixels. Against the 896 x 504 pair
    ''' below, the scale factors are 1366 / 896 = 1.5246 and 768 / 504 = 1.5238, so the two sizes
    ''' are close to, but not exactly, one uniform scale apart.
    ''' </summary>
    Dim HG768 As Integer = 768
    ''' <summary>
    ''' ScreenWidth holds 896 and ScreenHeight below holds 504, the size of the play screen. The
    ''' pair is 16 x 56 by 9 x 56, an exact 16:9 ratio. The pair above is not exact: 768 x 16 / 9 =
    ''' 1365.33, not 1366.
    ''' </summary>
    Dim ScreenWidth As Integer = 896
    ''' <summary>
    ''' 896 x 504 = 451,584 pixels. Both numbers are multiples of 56, so halving gives 448 x 252 and
    ''' quartering gives 224 x 126, all whole numbers.
    ''' </summary>
    Dim ScreenHeight As Integer = 504

    ''' <summary>
    ''' These four scalars each start at 0 and hold a single value per Form1. Unlike the arrays
    ''' below, they have no per-slot copies.
    ''' </summary>
    Dim igs1_1 As Integer = 0
    Dim igs_max1_1 As Integer = 0
    Dim iwfs1_1 As Integer = 0
    Dim D2_1D As Integer = 0

    ''' <summary>
    ''' Each Shot1_1 array from here through Ant, except the Stb table, has upper bound 29. That
    ''' gives 30 slots, indexes 0 to 29. The same index reaches the same slot in each of them, and
    ''' index 30 throws IndexOutOfRangeException.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Px(29) As Integer
    Dim ch_Jiki1_1_Shot1_1_Py(29) As Integer
    Dim ch_Jiki1_1_Shot1_1_Dx(29) As Integer
    Dim ch_Jiki1_1_Shot1_1_Dy(29) As Integer
    Dim ch_Jiki1_1_Shot1_1_Active(29) As Integer
    ''' <summary>
    ''' New Integer arrays are zero-filled, so all 30 slots begin in the state that the inline
    ''' comment labels 0, and stay there until a 1 is stored.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Stf(29) As Integer       '処理終了フラグ(0:終了,1:処理中)
    ''' <summary>
    ''' Holds 30 x 111 = 3,330 cells. The second bound, 110, is the same upper bound the ch_Teki1_1
    ''' arrays below use, so each of the 30 rows has one cell for each index 0 to 110 of those
    ''' arrays. Every cell starts in the comment's 0 state.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Stb(29, 110) As Integer  '処理済みフラグ(0:未処理,1:処理済)
    ''' <summary>
    ''' Unlike the arrays, which start zero-filled, this counter and the 1_2 counter on the next
    ''' line both begin at 1.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_No As Integer = 1        '処理番号
    Dim ch_Jiki1_2_Shot1_1_No As Integer = 1
    ''' <summary>
    ''' Same 30-slot shape as the other Shot1_1 arrays, and likewise zero at start.
    ''' </summary>
    Dim ch_Jiki1_1_Shot1_1_Ant(29) As Integer
    ''' <summary>
    ''' Bound 3 gives four slots, indexes 0 to 3, in every Op1_1 array from here through Active. The
    ''' group shares that size only among its own members, not with the 30-slot shot arrays.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Px(3) As Integer
    Dim ch_Jiki1_1_Op1_1_Py(3) As Integer
    Dim ch_Jiki1_1_Op1_1_Dx(3) As Integer
    Dim ch_Jiki1_1_Op1_1_Dy(3) As Integer

    ''' <summary>
    ''' Two x arrays and two y arrays, each with four slots indexed to match the Op1_1 position
    ''' arrays above. Nothing here assigns them, so all start at 0.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Sx1_1(3) As Integer
    Dim ch_Jiki1_1_Op1_1_Sx1_2(3) As Integer
    Dim ch_Jiki1_1_Op1_1_Sy1_1(3) As Integer
    Dim ch_Jiki1_1_Op1_1_Sy1_2(3) As Integer

    ''' <summary>
    ''' A pair of four-slot arrays whose index lines up with the other Op1_1 arrays; both start at
    ''' 0.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_BkfCt1_1(3) As Integer
    Dim ch_Jiki1_1_Op1_1_BkfCnt1_1(3) As Integer

    ''' <summary>
    ''' BonBon and its _Cnt companion have the same four-slot bound, so index k reaches the k-th
    ''' entry of both.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_BonBon(3) As Integer
    Dim ch_Jiki1_1_Op1_1_BonBon_Cnt(3) As Integer

    ''' <summary>
    ''' Four zero-filled slots. Reading this array alone for index k gives 0 for every k until a
    ''' value is stored.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Active(3) As Integer

    ''' <summary>
    ''' Repeats the Shot1_1 layout exactly: 30-slot arrays, a 30 x 111 Stb table and two counters
    ''' that start at 1. It is a separate set of arrays, so writes here leave the Shot1_1 arrays
    ''' above unchanged.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_0_Shot1_1_Px(29) As Integer
    Dim ch_Jiki1_1_Op1_0_Shot1_1_Py(29) As Integer
    Dim ch_Jiki1_1_Op1_0_Shot1_1_Dx(29) As Integer
    Dim ch_Jiki1_1_Op1_0_Shot1_1_Dy(29) As Integer
    Dim ch_Jiki1_1_Op1_0_Shot1_1_Active(29) As Integer
    Dim ch_Jiki1_1_Op1_0_Shot1_1_Stf(29) As Integer       '処理終了フラグ(0:終了,1:処理中)
    ''' <summary>
    ''' The same 3,330-cell shape as the Shot1_1 Stb table, with its own storage.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_0_Shot1_1_Stb(29, 110) As Integer  '処理済みフラグ(0:未処理,1:処理済)
    Dim ch_Jiki1_1_Op1_0_Shot1_1_No As Integer = 1        '処理番号
    Dim ch_Jiki1_2_Op1_0_Shot1_1_No As Integer = 1
    Dim ch_Jiki1_1_Op1_0_Shot1_1_Ant(29) As Integer


    ''' <summary>
    ''' A third copy of the same layout. These names use upper-case OP, while the Ant array of this
    ''' set uses Op. VB identifiers are case-insensitive, so a new field whose name differs from an
    ''' existing one only in letter case would clash at compile time.
    ''' </summary>
    Dim ch_Jiki1_1_OP1_1_Shot1_1_Px(29) As Integer
    Dim ch_Jiki1_1_OP1_1_Shot1_1_Py(29) As Integer
    Dim ch_Jiki1_1_OP1_1_Shot1_1_Dx(29) As Integer
    Dim ch_Jiki1_1_OP1_1_Shot1_1_Dy(29) As Integer
    Dim ch_Jiki1_1_OP1_1_Shot1_1_Active(29) As Integer
    Dim ch_Jiki1_1_OP1_1_Shot1_1_Stf(29) As Integer       '処理終了フラグ(0:終了,1:処理中)
    ''' <summary>
    ''' Another independent 30 x 111 table, zero-filled at construction.
    ''' </summary>
    Dim ch_Jiki1_1_OP1_1_Shot1_1_Stb(29, 110) As Integer  '処理済みフラグ(0:未処理,1:処理済)
    ''' <summary>
    ''' Like the other two No counters of this shape, it starts at 1, as does the 1_2 counter after
    ''' it.
    ''' </summary>
    Dim ch_Jiki1_1_OP1_1_Shot1_1_No As Integer = 1        '処理番号
    Dim ch_Jiki1_2_OP1_1_Shot1_1_No As Integer = 1
    Dim ch_Jiki1_1_Op1_1_Shot1_1_Ant(29) As Integer

    '1-1 出現方向 36e_1_1 36(36方向),e(正8角) [0-35]
    Dim ch_Jiki1_1_Val36e_1_1_x(6, 36) As Integer
    ''' <summary>
    ''' Every Val36e table of this group, the x table on the line above included, holds 7 x 37 = 259
    ''' cells: first index 0 to 6, second index 0 to 36. The group comment gives the range 0 to 35,
    ''' which uses 36 of the 37 second-index slots.
    ''' </summary>
    Dim ch_Jiki1_1_Val36e_1_1_y(6, 36) As Integer
    Dim ch_Jiki1_1_Val36e_1_1_dx(6, 36) As Integer
    Dim ch_Jiki1_1_Val36e_1_1_dy(6, 36) As Integer
    Dim ch_Jiki1_1_Val36e_1_1_active(6, 36) As Integer
    Dim ch_Jiki1_1_Val36e_1_1_acnt(6, 36) As Integer

    ''' <summary>
    ''' One counter for each first index 0 to 6, matching the first dimension of the tables above.
    ''' It is 1-D, so there is no per-direction count.
    ''' </summary>
    Dim ch_Jiki1_1_Val36e_1_1_cnt(6) As Integer

    '1-3 出現方向 9n_1_1 9(10本の向き),n() [1-3]
    Dim ch_Jiki1_1_Val9n_1_1_x(34, 9) As Integer
    ''' <summary>
    ''' Each Val9n table is 35 x 10 = 350 cells. The second index runs 0 to 9, ten slots, the same
    ''' number the group comment gives.
    ''' </summary>
    Dim ch_Jiki1_1_Val9n_1_1_y(34, 9) As Integer
    Dim ch_Jiki1_1_Val9n_1_1_dx(34, 9) As Integer
    Dim ch_Jiki1_1_Val9n_1_1_dy(34, 9) As Integer
    Dim ch_Jiki1_1_Val9n_1_1_active(34, 9) As Integer
    Dim ch_Jiki1_1_Val9n_1_1_acnt(34, 9) As Integer

    ''' <summary>
    ''' 35 counters, one per first index 0 to 34 of the Val9n tables.
    ''' </summary>
    Dim ch_Jiki1_1_Val9n_1_1_cnt(34) As Integer

    '1-4 5方向 5n_1_1 5(5本の向き),n() [1-3]
    Dim ch_Jiki1_1_Op1_1_Val5n_1_1_0_x(34, 5) As Integer        'x
    ''' <summary>
    ''' Each Val5n table is 35 x 6 = 210 cells. The second bound of 5 gives six slots, indexes 0 to
    ''' 5, while the group comment speaks of five.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val5n_1_1_0_y(34, 5) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val5n_1_1_0_dx(34, 5) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val5n_1_1_0_dy(34, 5) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val5n_1_1_0_active(34, 5) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val5n_1_1_0_acnt(34, 5) As Integer     '処理番号

    ''' <summary>
    ''' Bound 34 gives one count for each of the 35 first-index rows of the _0 tables.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val5n_1_1_0_cnt(34) As Integer         '処理カウント

    ''' <summary>
    ''' The _1 set repeats the _0 shapes exactly but is separate storage; a change to one set is not
    ''' reflected in the other.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val5n_1_1_1_x(34, 5) As Integer        'x
    Dim ch_Jiki1_1_Op1_1_Val5n_1_1_1_y(34, 5) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val5n_1_1_1_dx(34, 5) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val5n_1_1_1_dy(34, 5) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val5n_1_1_1_active(34, 5) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val5n_1_1_1_acnt(34, 5) As Integer     '処理番号

    Dim ch_Jiki1_1_Op1_1_Val5n_1_1_1_cnt(34) As Integer         '処理カウント

    '1-4 5方向 5nh_1_1 5(5本の向き),n(),h(cos,sinで加速H) [1-3]
    Dim ch_Jiki1_1_Op1_1_Val5nh_1_1_0_x(34, 5) As Integer        'x
    ''' <summary>
    ''' The Val5nh sets have eight tables each, not the six of Val5n. The extra hcnt and hcn tables
    ''' share the 35 x 6 shape, so one (i, j) pair reaches a slot's position, speed and both extra
    ''' values.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val5nh_1_1_0_y(34, 5) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val5nh_1_1_0_dx(34, 5) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val5nh_1_1_0_dy(34, 5) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val5nh_1_1_0_active(34, 5) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val5nh_1_1_0_acnt(34, 5) As Integer     '処理番号
    ''' <summary>
    ''' Zero at start for all 210 cells; the companion hcn table right below has the same shape.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcnt(34, 5) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val5nh_1_1_0_hcn(34, 5) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val5nh_1_1_0_cnt(34) As Integer         '処理カウント

    ''' <summary>
    ''' Second Val5nh set: the same eight 210-cell tables plus its own counter array.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val5nh_1_1_1_x(34, 5) As Integer        'x
    Dim ch_Jiki1_1_Op1_1_Val5nh_1_1_1_y(34, 5) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val5nh_1_1_1_dx(34, 5) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val5nh_1_1_1_dy(34, 5) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val5nh_1_1_1_active(34, 5) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val5nh_1_1_1_acnt(34, 5) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcnt(34, 5) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val5nh_1_1_1_hcn(34, 5) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val5nh_1_1_1_cnt(34) As Integer         '処理カウント

    '1-4 5方向 5nt_1_1 5(5本の向き),n(),t() [1-3]
    Dim ch_Jiki1_1_Op1_1_Val5nt_1_1_0_x(34, 4) As Integer        'x
    ''' <summary>
    ''' Each Val5nt table is 35 x 5 = 175 cells. The second bound of 4 gives exactly five slots, one
    ''' fewer than the Val5n and Val5nh tables.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val5nt_1_1_0_y(34, 4) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val5nt_1_1_0_dx(34, 4) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val5nt_1_1_0_dy(34, 4) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val5nt_1_1_0_active(34, 4) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val5nt_1_1_0_acnt(34, 4) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val5nt_1_1_0_hcnt(34, 4) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val5nt_1_1_0_hcn(34, 4) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val5nt_1_1_0_cnt(34) As Integer         '処理カウント

    ''' <summary>
    ''' The _1 set keeps the 35 x 5 shape, so a second index of 5 is out of range here even though
    ''' it is valid in the Val5n tables.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val5nt_1_1_1_x(34, 4) As Integer        'x
    Dim ch_Jiki1_1_Op1_1_Val5nt_1_1_1_y(34, 4) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val5nt_1_1_1_dx(34, 4) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val5nt_1_1_1_dy(34, 4) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val5nt_1_1_1_active(34, 4) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val5nt_1_1_1_acnt(34, 4) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val5nt_1_1_1_hcnt(34, 4) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val5nt_1_1_1_hcn(34, 4) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val5nt_1_1_1_cnt(34) As Integer         '処理カウント

    '1-4 5方向 5nth_1_1 5(5本の向き),n(),t(),h(cos,sinで加速H) [1-3]
    Dim ch_Jiki1_1_Op1_1_Val5nth_1_1_0_x(34, 4) As Integer        'x
    ''' <summary>
    ''' Val5nth uses the same 35 x 5 = 175-cell shape as Val5nt, with eight tables per set.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val5nth_1_1_0_y(34, 4) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val5nth_1_1_0_dx(34, 4) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val5nth_1_1_0_dy(34, 4) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val5nth_1_1_0_active(34, 4) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val5nth_1_1_0_acnt(34, 4) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcnt(34, 4) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val5nth_1_1_0_hcn(34, 4) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val5nth_1_1_0_cnt(34) As Integer         '処理カウント

    ''' <summary>
    ''' Independent _1 copy of the Val5nth set.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val5nth_1_1_1_x(34, 4) As Integer        'x
    Dim ch_Jiki1_1_Op1_1_Val5nth_1_1_1_y(34, 4) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val5nth_1_1_1_dx(34, 4) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val5nth_1_1_1_dy(34, 4) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val5nth_1_1_1_active(34, 4) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val5nth_1_1_1_acnt(34, 4) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcnt(34, 4) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val5nth_1_1_1_hcn(34, 4) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val5nth_1_1_1_cnt(34) As Integer         '処理カウント

    '1-7 単 1nt_1_1 1(1本の向き),n(),t() [1-3-3]
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_0_x(34, 0) As Integer        'x
    ''' <summary>
    ''' Each Val1nt table is 2-D with a second bound of 0, so it holds 35 x 1 = 35 cells. Each
    ''' access must still name both indexes, as in (i, 0).
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_0_y(34, 0) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_0_dx(34, 0) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_0_dy(34, 0) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_0_active(34, 0) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_0_acnt(34, 0) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcnt(34, 0) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_0_hcn(34, 0) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_0_cnt(34) As Integer         '処理カウント

    ''' <summary>
    ''' The second of four Val1nt sets (_0 to _3), each built from eight 35-cell tables and a
    ''' 35-slot counter.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_1_x(34, 0) As Integer        'x
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_1_y(34, 0) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_1_dx(34, 0) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_1_dy(34, 0) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_1_active(34, 0) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_1_acnt(34, 0) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcnt(34, 0) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_1_hcn(34, 0) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_1_cnt(34) As Integer         '処理カウント

    ''' <summary>
    ''' The third Val1nt set, with the same shapes and separate storage.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_2_x(34, 0) As Integer        'x
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_2_y(34, 0) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_2_dx(34, 0) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_2_dy(34, 0) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_2_active(34, 0) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_2_acnt(34, 0) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcnt(34, 0) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_2_hcn(34, 0) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_2_cnt(34) As Integer         '処理カウント

    ''' <summary>
    ''' The fourth and last Val1nt set.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_3_x(34, 0) As Integer        'x
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_3_y(34, 0) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_3_dx(34, 0) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_3_dy(34, 0) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_3_active(34, 0) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_3_acnt(34, 0) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcnt(34, 0) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_3_hcn(34, 0) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val1nt_1_1_3_cnt(34) As Integer         '処理カウント

    '1-6 単5方向 1ntd_1_1 1(5本の向き),n(),t() [1-3-3]
    Dim ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_x(5, 0) As Integer        'x
    ''' <summary>
    ''' Val1ntd tables are 6 x 1 = 6 cells, first index 0 to 5. This is much smaller than the 35-row
    ''' Val1nt tables.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_y(5, 0) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_dx(5, 0) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_dy(5, 0) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_active(5, 0) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_acnt(5, 0) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcnt(5, 0) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_hcn(5, 0) As Integer      '加速フラグ

    ''' <summary>
    ''' Six counters, one per first index of the Val1ntd tables.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val1ntd_1_1_0_cnt(5) As Integer         '処理カウント

    Dim ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_x(5, 0) As Integer        'x
    Dim ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_y(5, 0) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_dx(5, 0) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_dy(5, 0) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_active(5, 0) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_acnt(5, 0) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_hcnt(5, 0) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_hcn(5, 0) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val1ntd_1_1_1_cnt(5) As Integer         '処理カウント

    '1-6 単5方向×5 1ntd5w_1_1 1(5本の向き),n(),t() [1-3-3]
    Dim ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_x(5, 36) As Integer        'x
    ''' <summary>
    ''' Each Val1ntd5w table is 6 x 37 = 222 cells: first index 0 to 5, second index 0 to 36.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_y(5, 36) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_dx(5, 36) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_dy(5, 36) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_active(5, 36) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_acnt(5, 36) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_hcnt(5, 36) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_hcn(5, 36) As Integer      '加速フラグ

    ''' <summary>
    ''' The counter stays 1-D with six slots, so it counts per first index, not per (i, j) pair.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_0_cnt(5) As Integer         '処理カウント

    Dim ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_x(5, 36) As Integer        'x
    Dim ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_y(5, 36) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_dx(5, 36) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_dy(5, 36) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_active(5, 36) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_acnt(5, 36) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_hcnt(5, 36) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_hcn(5, 36) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val1ntd5w_1_1_1_cnt(5) As Integer         '処理カウント


    '1-8 単1方向 1nt1d_1_1 1(5本の向き),n(),t() [1-3-3]
    Dim ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_x(5, 0) As Integer        'x
    ''' <summary>
    ''' Same 6 x 1 shape as the Val1ntd tables but separate storage.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_y(5, 0) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_dx(5, 0) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_dy(5, 0) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_active(5, 0) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_acnt(5, 0) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_hcnt(5, 0) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_hcn(5, 0) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val1nt1d_1_1_0_cnt(5) As Integer         '処理カウント

    Dim ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_x(5, 0) As Integer        'x
    Dim ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_y(5, 0) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_dx(5, 0) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_dy(5, 0) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_active(5, 0) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_acnt(5, 0) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_hcnt(5, 0) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_hcn(5, 0) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val1nt1d_1_1_1_cnt(5) As Integer         '処理カウント

    '1-8 単5方向 1nt1d5w_1_1 1(5本の向き)()5,w(),n(),t() [1-3-3]
    Dim ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_x(5, 4, 5) As Integer        'x
    ''' <summary>
    ''' Each Val1nt1d5w table is 3-D, 6 x 5 x 6 = 180 cells, with indexes 0 to 5, 0 to 4 and 0 to 5.
    ''' All three indexes must stay in range.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_y(5, 4, 5) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_dx(5, 4, 5) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_dy(5, 4, 5) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_active(5, 4, 5) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_acnt(5, 4, 5) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_hcnt(5, 4, 5) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_hcn(5, 4, 5) As Integer      '加速フラグ

    ''' <summary>
    ''' Only six counters, one per first index, even though each table row holds 5 x 6 = 30 cells.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_0_cnt(5) As Integer         '処理カウント

    Dim ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_x(5, 4, 5) As Integer        'x
    Dim ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_y(5, 4, 5) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_dx(5, 4, 5) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_dy(5, 4, 5) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_active(5, 4, 5) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_acnt(5, 4, 5) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_hcnt(5, 4, 5) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_hcn(5, 4, 5) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val1nt1d5w_1_1_1_cnt(5) As Integer         '処理カウント
    '1-8
    Dim ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_x(5, 0) As Integer        'x
    ''' <summary>
    ''' Another pair of 6 x 1 sets, this time for 2d.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_y(5, 0) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_dx(5, 0) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_dy(5, 0) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_active(5, 0) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_acnt(5, 0) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_hcnt(5, 0) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_hcn(5, 0) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val1nt2d_1_1_0_cnt(5) As Integer         '処理カウント

    Dim ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_x(5, 0) As Integer        'x
    Dim ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_y(5, 0) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_dx(5, 0) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_dy(5, 0) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_active(5, 0) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_acnt(5, 0) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_hcnt(5, 0) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_hcn(5, 0) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val1nt2d_1_1_1_cnt(5) As Integer         '処理カウント
    '1-8 単5方向 1nt2d5w_1_1 1(5本の向き)(5本の向き)5,w(5),n(),t() [1-3-3]
    Dim ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_x(5, 16, 4) As Integer        'x
    ''' <summary>
    ''' Each Val1nt2d5w table holds 6 x 17 x 5 = 510 cells. The last dimension has five slots, the
    ''' count w(5) in the group comment.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_y(5, 16, 4) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_dx(5, 16, 4) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_dy(5, 16, 4) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_active(5, 16, 4) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_acnt(5, 16, 4) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_hcnt(5, 16, 4) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_hcn(5, 16, 4) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_0_cnt(5) As Integer         '処理カウント

    Dim ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_x(5, 16, 4) As Integer        'x
    Dim ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_y(5, 16, 4) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_dx(5, 16, 4) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_dy(5, 16, 4) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_active(5, 16, 4) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_acnt(5, 16, 4) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_hcnt(5, 16, 4) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_hcn(5, 16, 4) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val1nt2d5w_1_1_1_cnt(5) As Integer         '処理カウント
    '1-8
    Dim ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_x(5, 0) As Integer        'x
    ''' <summary>
    ''' Another pair of 6 x 1 sets, this time for 3d.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_y(5, 0) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_dx(5, 0) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_dy(5, 0) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_active(5, 0) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_acnt(5, 0) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_hcnt(5, 0) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_hcn(5, 0) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val1nt3d_1_1_0_cnt(5) As Integer         '処理カウント

    Dim ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_x(5, 0) As Integer        'x
    Dim ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_y(5, 0) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_dx(5, 0) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_dy(5, 0) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_active(5, 0) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_acnt(5, 0) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_hcnt(5, 0) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_hcn(5, 0) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val1nt3d_1_1_1_cnt(5) As Integer         '処理カウント
    '1-8 単5方向 1nt3d5w_1_1 1(5本の向き)(5本の向きの方向)5,w(2),n(),t() [1-3-3]
    Dim ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_x(5, 16, 1) As Integer        'x
    ''' <summary>
    ''' Each Val1nt3d5w table holds 6 x 17 x 2 = 204 cells. Its last dimension has two slots,
    ''' matching w(2) in the group comment.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_y(5, 16, 1) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_dx(5, 16, 1) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_dy(5, 16, 1) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_active(5, 16, 1) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_acnt(5, 16, 1) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_hcnt(5, 16, 1) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_hcn(5, 16, 1) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_0_cnt(5) As Integer         '処理カウント

    Dim ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_x(5, 16, 1) As Integer        'x
    Dim ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_y(5, 16, 1) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_dx(5, 16, 1) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_dy(5, 16, 1) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_active(5, 16, 1) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_acnt(5, 16, 1) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcnt(5, 16, 1) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_hcn(5, 16, 1) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val1nt3d5w_1_1_1_cnt(5) As Integer         '処理カウント
    '1-8
    Dim ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_x(5, 0) As Integer        'x
    ''' <summary>
    ''' Another pair of 6 x 1 sets, this time for 4d.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_y(5, 0) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_dx(5, 0) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_dy(5, 0) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_active(5, 0) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_acnt(5, 0) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcnt(5, 0) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_hcn(5, 0) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val1nt4d_1_1_0_cnt(5) As Integer         '処理カウント

    Dim ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_x(5, 0) As Integer        'x
    Dim ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_y(5, 0) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_dx(5, 0) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_dy(5, 0) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_active(5, 0) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_acnt(5, 0) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcnt(5, 0) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_hcn(5, 0) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val1nt4d_1_1_1_cnt(5) As Integer         '処理カウント
    '1-8 単5方向 1nt4d5w_1_1 1(5本の向き)(5本の向きの方向)5,w(3),n(),t() [1-3-3]
    Dim ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_x(5, 16, 2) As Integer        'x
    ''' <summary>
    ''' Each Val1nt4d5w table holds 6 x 17 x 3 = 306 cells. Its last dimension has three slots,
    ''' matching w(3) in the group comment. Across the 2d, 3d and 4d groups, only this last bound
    ''' (4, 1, 2) changes.
    ''' </summary>
    Dim ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_y(5, 16, 2) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_dx(5, 16, 2) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_dy(5, 16, 2) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_active(5, 16, 2) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_acnt(5, 16, 2) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcnt(5, 16, 2) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_hcn(5, 16, 2) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_0_cnt(5) As Integer         '処理カウント

    Dim ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_x(5, 16, 2) As Integer        'x
    Dim ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_y(5, 16, 2) As Integer        'y
    Dim ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_dx(5, 16, 2) As Integer       '速度dx
    Dim ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_dy(5, 16, 2) As Integer       '速度dy
    Dim ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_active(5, 16, 2) As Integer   '有効無効フラグ
    Dim ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_acnt(5, 16, 2) As Integer     '処理番号
    Dim ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcnt(5, 16, 2) As Integer     '加速カウント
    Dim ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_hcn(5, 16, 2) As Integer      '加速フラグ

    Dim ch_Jiki1_1_Op1_1_Val1nt4d5w_1_1_1_cnt(5) As Integer         '処理カウント

    ''' <summary>
    ''' Bound 110 gives 111 slots, indexes 0 to 110, in each of these 1-D arrays. This is the same
    ''' range as the second index of the Stb tables above.
    ''' </summary>
    Dim ch_Teki1_1_Px(110) As Integer '位置x
    Dim ch_Teki1_1_Py(110) As Integer 'y
    Dim ch_Teki1_1_Dx(110) As Integer '速度dx
    Dim ch_Teki1_1_Dy(110) As Integer '速度dy

    ''' <summary>
    ''' A pair of 111-slot arrays indexed like the position arrays above.
    ''' </summary>
    Dim ch_Teki1_1_BonBon(110) As Integer
    Dim ch_Teki1_1_BonBon_Cnt(110) As Integer

    Dim ch_Teki1_1_Active(110) As Integer 'active
    ''' <summary>
    ''' Mrt and Mr share the 111-slot bound and start at 0.
    ''' </summary>
    Dim ch_Teki1_1_Mrt1_1(110) As Integer 'mrt
    Dim ch_Teki1_1_Mr1_1(110) As Integer 'mr

    Dim ch_Teki1_1_Drt1_1(110) As Integer 'drt
    Dim ch_Teki1_1_Dr1_1(110) As Integer 'dr
    Dim ch_Teki1_1_Rt1_1(110) As Integer 'rt
    Dim ch_Teki1_1_Rot1_1(110) As Integer 'rot

    ''' <summary>
    ''' Two more Rt and Rot pairs, 1_2 and 1_3, each 111 slots, independent of the 1_1 pair.
    ''' </summary>
    Dim ch_Teki1_1_Rt1_2(110) As Integer
    Dim ch_Teki1_1_Rot1_2(110) As Integer
    Dim ch_Teki1_1_Rt1_3(110) As Integer
    Dim ch_Teki1_1_Rot1_3(110) As Integer

    ''' <summary>
    ''' Five 111-slot arrays. Sxyt has no separate x and y copies, unlike Sx and Sy.
    ''' </summary>
    Dim ch_Teki1_1_Sxyt1_1(110) As Integer
    Dim ch_Teki1_1_Sx1_1(110) As Integer
    Dim ch_Teki1_1_Sx1_2(110) As Integer
    Dim ch_Teki1_1_Sy1_1(110) As Integer
    Dim ch_Teki1_1_Sy1_2(110) As Integer

    ''' <summary>
    ''' Same two-array pattern as the Op1_1 BkfCt and BkfCnt pair, but with 111 slots instead of
    ''' four.
    ''' </summary>
    Dim ch_Teki1_1_BkfCt1_1(110) As Integer
    Dim ch_Teki1_1_BkfCnt1_1(110) As Integer

    ''' <summary>
    ''' Each Bkf1_1 table is 111 x 8 = 888 cells, so there are eight second-index slots, 0 to 7, for
    ''' each first index.
    ''' </summary>
    Dim ch_Teki1_1_Bkf1_1_Px(110, 7) As Integer 'Bkf１位置x
    Dim ch_Teki1_1_Bkf1_1_Py(110, 7) As Integer 'y
    Dim ch_Teki1_1_Bkf1_1_Dx(110, 7) As Integer '速度dx
    Dim ch_Teki1_1_Bkf1_1_Dy(110, 7) As Integer '速度dy

    ''' <summary>
    ''' It shares the 111 x 8 shape, so (i, j) here matches (i, j) in the four Bkf1_1 tables above.
    ''' </summary>
    Dim ch_Teki1_1_Bkf1_1_Active(110, 7) As Integer 'active

    '1-1 出現方向 36 M_Val1_1_0_x,y,dx,dy,dr,drt,acnt 36,n() [0-35]  Val1_1_0で表示しなくてはいけない
    Dim ch_Teki1_1_M_Val1_1_0_x(110, 6) As Integer            'x
    ''' <summary>
    ''' Each M_Val1_1_0 table, the x table above included, is 111 x 7 = 777 cells. The counter array
    ''' at the end has one slot per first index.
    ''' </summary>
    Dim ch_Teki1_1_M_Val1_1_0_y(110, 6) As Integer            'y
    Dim ch_Teki1_1_M_Val1_1_0_dx(110, 6) As Integer           '速度dx
    Dim ch_Teki1_1_M_Val1_1_0_dy(110, 6) As Integer           '速度dy
    ''' <summary>
    ''' Double, unlike its Integer neighbors, so a fractional value stored here is kept. Assigning
    ''' it to an Integer field rounds it to the nearest whole number, with ties going to the even
    ''' one.
    ''' </summary>
    Dim ch_Teki1_1_M_Val1_1_0_dr(110, 6) As Double           '動く角度
    ''' <summary>
    ''' An Integer table of the same 111 x 7 shape, so it pairs cell for cell with the Double table
    ''' above.
    ''' </summary>
    Dim ch_Teki1_1_M_Val1_1_0_drt(110, 6) As Integer           '動く角度をn回持続するflag
    Dim ch_Teki1_1_M_Val1_1_0_acnt(110, 6) As Integer
    Dim ch_Teki1_1_M_Val1_1_0_bonbon(110, 6) As Integer
    Dim ch_Teki1_1_M_Val1_1_0_bonbon_cnt(110, 6) As Integer
    Dim ch_Teki1_1_M_Val1_1_0_active(110, 6) As Integer
    ''' <summary>
    ''' 111 counters, one per first index of the M_Val1_1_0 tables.
    ''' </summary>
    Dim ch_Teki1_1_M_Val1_1_0_cnt(110) As Integer


    '1-2 集散方向 e_1_1 36,e(8方向) [0-360]
    Dim ch_Teki1_1_E_Val1_1_0_x(110, 6) As Integer            'x
    ''' <summary>
    ''' The first of nine E_Val sets, numbered _0 to _8. Each set has eight 777-cell tables plus a
    ''' 111-slot counter, 6,327 cells per set and 56,943 across all nine.
    ''' </summary>
    Dim ch_Teki1_1_E_Val1_1_0_y(110, 6) As Integer            'y
    Dim ch_Teki1_1_E_Val1_1_0_dx(110, 6) As Integer           '速度dx
    Dim ch_Teki1_1_E_Val1_1_0_dy(110, 6) As Integer           '速度dy
    ''' <summary>
    ''' The Double angle table again, as in the M_Val group, with the same rounding rule if it is
    ''' copied into an Integer.
    ''' </summary>
    Dim ch_Teki1_1_E_Val1_1_0_dr(110, 6) As Double           '動く角度
    Dim ch_Teki1_1_E_Val1_1_0_drt(110, 6) As Integer           '動く角度をn回持続するflag
    Dim ch_Teki1_1_E_Val1_1_0_acnt(110, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_0_active(110, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_0_cnt(110) As Integer

    ''' <summary>
    ''' The _1 set. Every E_Val set from here to _8 repeats this shape with separate storage.
    ''' </summary>
    Dim ch_Teki1_1_E_Val1_1_1_x(110, 6) As Integer            'x
    Dim ch_Teki1_1_E_Val1_1_1_y(110, 6) As Integer            'y
    Dim ch_Teki1_1_E_Val1_1_1_dx(110, 6) As Integer           '速度dx
    Dim ch_Teki1_1_E_Val1_1_1_dy(110, 6) As Integer           '速度dy
    Dim ch_Teki1_1_E_Val1_1_1_dr(110, 6) As Double           '動く角度
    Dim ch_Teki1_1_E_Val1_1_1_drt(110, 6) As Integer           '動く角度をn回持続するflag
    Dim ch_Teki1_1_E_Val1_1_1_acnt(110, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_1_active(110, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_1_cnt(110) As Integer

    Dim ch_Teki1_1_E_Val1_1_2_x(110, 6) As Integer            'x
    Dim ch_Teki1_1_E_Val1_1_2_y(110, 6) As Integer            'y
    Dim ch_Teki1_1_E_Val1_1_2_dx(110, 6) As Integer           '速度dx
    Dim ch_Teki1_1_E_Val1_1_2_dy(110, 6) As Integer           '速度dy
    Dim ch_Teki1_1_E_Val1_1_2_dr(110, 6) As Double           '動く角度
    Dim ch_Teki1_1_E_Val1_1_2_drt(110, 6) As Integer           '動く角度をn回持続するflag
    Dim ch_Teki1_1_E_Val1_1_2_acnt(110, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_2_active(110, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_2_cnt(110) As Integer

    Dim ch_Teki1_1_E_Val1_1_3_x(110, 6) As Integer            'x
    Dim ch_Teki1_1_E_Val1_1_3_y(110, 6) As Integer            'y
    Dim ch_Teki1_1_E_Val1_1_3_dx(110, 6) As Integer           '速度dx
    Dim ch_Teki1_1_E_Val1_1_3_dy(110, 6) As Integer           '速度dy
    Dim ch_Teki1_1_E_Val1_1_3_dr(110, 6) As Double           '動く角度
    Dim ch_Teki1_1_E_Val1_1_3_drt(110, 6) As Integer           '動く角度をn回持続するflag
    Dim ch_Teki1_1_E_Val1_1_3_acnt(110, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_3_active(110, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_3_cnt(110) As Integer

    Dim ch_Teki1_1_E_Val1_1_4_x(110, 6) As Integer            'x
    Dim ch_Teki1_1_E_Val1_1_4_y(110, 6) As Integer            'y
    Dim ch_Teki1_1_E_Val1_1_4_dx(110, 6) As Integer           '速度dx
    Dim ch_Teki1_1_E_Val1_1_4_dy(110, 6) As Integer           '速度dy
    Dim ch_Teki1_1_E_Val1_1_4_dr(110, 6) As Double           '動く角度
    Dim ch_Teki1_1_E_Val1_1_4_drt(110, 6) As Integer           '動く角度をn回持続するflag
    Dim ch_Teki1_1_E_Val1_1_4_acnt(110, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_4_active(110, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_4_cnt(110) As Integer

    Dim ch_Teki1_1_E_Val1_1_5_x(110, 6) As Integer            'x
    Dim ch_Teki1_1_E_Val1_1_5_y(110, 6) As Integer            'y
    Dim ch_Teki1_1_E_Val1_1_5_dx(110, 6) As Integer           '速度dx
    Dim ch_Teki1_1_E_Val1_1_5_dy(110, 6) As Integer           '速度dy
    Dim ch_Teki1_1_E_Val1_1_5_dr(110, 6) As Double           '動く角度
    Dim ch_Teki1_1_E_Val1_1_5_drt(110, 6) As Integer           '動く角度をn回持続するflag
    Dim ch_Teki1_1_E_Val1_1_5_acnt(110, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_5_active(110, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_5_cnt(110) As Integer

    Dim ch_Teki1_1_E_Val1_1_6_x(110, 6) As Integer            'x
    Dim ch_Teki1_1_E_Val1_1_6_y(110, 6) As Integer            'y
    Dim ch_Teki1_1_E_Val1_1_6_dx(110, 6) As Integer           '速度dx
    Dim ch_Teki1_1_E_Val1_1_6_dy(110, 6) As Integer           '速度dy
    Dim ch_Teki1_1_E_Val1_1_6_dr(110, 6) As Double           '動く角度
    Dim ch_Teki1_1_E_Val1_1_6_drt(110, 6) As Integer           '動く角度をn回持続するflag
    Dim ch_Teki1_1_E_Val1_1_6_acnt(110, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_6_active(110, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_6_cnt(110) As Integer

    Dim ch_Teki1_1_E_Val1_1_7_x(110, 6) As Integer            'x
    Dim ch_Teki1_1_E_Val1_1_7_y(110, 6) As Integer            'y
    Dim ch_Teki1_1_E_Val1_1_7_dx(110, 6) As Integer           '速度dx
    Dim ch_Teki1_1_E_Val1_1_7_dy(110, 6) As Integer           '速度dy
    Dim ch_Teki1_1_E_Val1_1_7_dr(110, 6) As Double           '動く角度
    Dim ch_Teki1_1_E_Val1_1_7_drt(110, 6) As Integer           '動く角度をn回持続するflag
    Dim ch_Teki1_1_E_Val1_1_7_acnt(110, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_7_active(110, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_7_cnt(110) As Integer

    Dim ch_Teki1_1_E_Val1_1_8_x(110, 6) As Integer            'x
    Dim ch_Teki1_1_E_Val1_1_8_y(110, 6) As Integer            'y
    Dim ch_Teki1_1_E_Val1_1_8_dx(110, 6) As Integer           '速度dx
    Dim ch_Teki1_1_E_Val1_1_8_dy(110, 6) As Integer           '速度dy
    Dim ch_Teki1_1_E_Val1_1_8_dr(110, 6) As Double           '動く角度
    Dim ch_Teki1_1_E_Val1_1_8_drt(110, 6) As Integer           '動く角度をn回持続するflag
    Dim ch_Teki1_1_E_Val1_1_8_acnt(110, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_8_active(110, 6) As Integer
    Dim ch_Teki1_1_E_Val1_1_8_cnt(110) As Integer

    '敵情報
    Dim ch_Teki1_1_Val36_1_1_1_x(110, 36) As Integer            'x
    ''' <summary>
    ''' Each Val36 table is 111 x 37 = 4,107 cells. Of the eight Val36 sets, only 1_1_1 and 1_2_1
    ''' include an acnt table.
    ''' </summary>
    Dim ch_Teki1_1_Val36_1_1_1_y(110, 36) As Integer            'y
    Dim ch_Teki1_1_Val36_1_1_1_dx(110, 36) As Integer           '速度dx
    Dim ch_Teki1_1_Val36_1_1_1_dy(110, 36) As Integer           '速度dy
    Dim ch_Teki1_1_Val36_1_1_1_acnt(110, 36) As Integer
    Dim ch_Teki1_1_Val36_1_1_1_active(110, 36) As Integer
    Dim ch_Teki1_1_Val36_1_1_1_cnt(110) As Integer

    ''' <summary>
    ''' This set has no acnt table, unlike the 1_1_1 set above.
    ''' </summary>
    Dim ch_Teki1_1_Val36_1_1_2_x(110, 36) As Integer            'x
    Dim ch_Teki1_1_Val36_1_1_2_y(110, 36) As Integer            'y
    Dim ch_Teki1_1_Val36_1_1_2_dx(110, 36) As Integer           '速度dx
    Dim ch_Teki1_1_Val36_1_1_2_dy(110, 36) As Integer           '速度dy
    Dim ch_Teki1_1_Val36_1_1_2_active(110, 36) As Integer
    Dim ch_Teki1_1_Val36_1_1_2_cnt(110) As Integer

    Dim ch_Teki1_1_Val36_1_1_3_x(110, 36) As Integer            'x
    Dim ch_Teki1_1_Val36_1_1_3_y(110, 36) As Integer            'y
    Dim ch_Teki1_1_Val36_1_1_3_dx(110, 36) As Integer           '速度dx
    Dim ch_Teki1_1_Val36_1_1_3_dy(110, 36) As Integer           '速度dy
    Dim ch_Teki1_1_Val36_1_1_3_active(110, 36) As Integer
    Dim ch_Teki1_1_Val36_1_1_3_cnt(110) As Integer

    Dim ch_Teki1_1_Val36_1_1_4_x(110, 36) As Integer            'x
    Dim ch_Teki1_1_Val36_1_1_4_y(110, 36) As Integer            'y
    Dim ch_Teki1_1_Val36_1_1_4_dx(110, 36) As Integer           '速度dx
    Dim ch_Teki1_1_Val36_1_1_4_dy(110, 36) As Integer           '速度dy
    Dim ch_Teki1_1_Val36_1_1_4_active(110, 36) As Integer
    Dim ch_Teki1_1_Val36_1_1_4_cnt(110) As Integer

    ''' <summary>
    ''' The 1_2 family mirrors the 1_1 family: its first set has acnt and the three after it do not.
    ''' </summary>
    Dim ch_Teki1_1_Val36_1_2_1_x(110, 36) As Integer            'x
    Dim ch_Teki1_1_Val36_1_2_1_y(110, 36) As Integer            'y
    Dim ch_Teki1_1_Val36_1_2_1_dx(110, 36) As Integer           '速度dx
    Dim ch_Teki1_1_Val36_1_2_1_dy(110, 36) As Integer           '速度dy
    Dim ch_Teki1_1_Val36_1_2_1_acnt(110, 36) As Integer
    Dim ch_Teki1_1_Val36_1_2_1_active(110, 36) As Integer
    Dim ch_Teki1_1_Val36_1_2_1_cnt(110) As Integer

    Dim ch_Teki1_1_Val36_1_2_2_x(110, 36) As Integer            'x
    Dim ch_Teki1_1_Val36_1_2_2_y(110, 36) As Integer            'y
    Dim ch_Teki1_1_Val36_1_2_2_dx(110, 36) As Integer           '速度dx
    Dim ch_Teki1_1_Val36_1_2_2_dy(110, 36) As Integer           '速度dy
    Dim ch_Teki1_1_Val36_1_2_2_active(110, 36) As Integer
    Dim ch_Teki1_1_Val36_1_2_2_cnt(110) As Integer

    Dim ch_Teki1_1_Val36_1_2_3_x(110, 36) As Integer            'x
    Dim ch_Teki1_1_Val36_1_2_3_y(110, 36) As Integer            'y
    Dim ch_Teki1_1_Val36_1_2_3_dx(110, 36) As Integer           '速度dx
    Dim ch_Teki1_1_Val36_1_2_3_dy(110, 36) As Integer           '速度dy
    Dim ch_Teki1_1_Val36_1_2_3_active(110, 36) As Integer
    Dim ch_Teki1_1_Val36_1_2_3_cnt(110) As Integer

    Dim ch_Teki1_1_Val36_1_2_4_x(110, 36) As Integer            'x
    Dim ch_Teki1_1_Val36_1_2_4_y(110, 36) As Integer            'y
    Dim ch_Teki1_1_Val36_1_2_4_dx(110, 36) As Integer           '速度dx
    Dim ch_Teki1_1_Val36_1_2_4_dy(110, 36) As Integer           '速度dy
    Dim ch_Teki1_1_Val36_1_2_4_active(110, 36) As Integer
    Dim ch_Teki1_1_Val36_1_2_4_cnt(110) As Integer

    ''' <summary>
    ''' The same 37-slot second dimension as the Jiki Val36e tables, but the first index runs 0 to
    ''' 110 instead of 0 to 6, giving 4,107 cells per table.
    ''' </summary>
    Dim ch_Teki1_1_Val36e_1_1_x(110, 36) As Integer            'x
    Dim ch_Teki1_1_Val36e_1_1_y(110, 36) As Integer            'y
    Dim ch_Teki1_1_Val36e_1_1_dx(110, 36) As Integer           '速度dx
    Dim ch_Teki1_1_Val36e_1_1_dy(110, 36) As Integer           '速度dy
    Dim ch_Teki1_1_Val36e_1_1_active(110, 36) As Integer
    Dim ch_Teki1_1_Val36e_1_1_acnt(110, 36) As Integer
    Dim ch_Teki1_1_Val36e_1_1_cnt(110) As Integer

    ''' <summary>
    ''' Two Val36_B sets of 111 x 37 tables. Only the 1_1_1 set has an acnt table.
    ''' </summary>
    Dim ch_Teki1_1_Val36_B_1_1_1_x(110, 36) As Integer            'x
    Dim ch_Teki1_1_Val36_B_1_1_1_y(110, 36) As Integer            'y
    Dim ch_Teki1_1_Val36_B_1_1_1_dx(110, 36) As Integer           '速度dx
    Dim ch_Teki1_1_Val36_B_1_1_1_dy(110, 36) As Integer           '速度dy
    Dim ch_Teki1_1_Val36_B_1_1_1_acnt(110, 36) As Integer         'cnt
    Dim ch_Teki1_1_Val36_B_1_1_1_active(110, 36) As Integer       '有効無効
    Dim ch_Teki1_1_Val36_B_1_1_1_cnt(110) As Integer        'cnt
    ''' <summary>
    ''' The 1_2_1 set has no acnt table, so it has one fewer table than the 1_1_1 set.
    ''' </summary>
    Dim ch_Teki1_1_Val36_B_1_2_1_x(110, 36) As Integer            'x
    Dim ch_Teki1_1_Val36_B_1_2_1_y(110, 36) As Integer            'y
    Dim ch_Teki1_1_Val36_B_1_2_1_dx(110, 36) As Integer           '速度dx
    Dim ch_Teki1_1_Val36_B_1_2_1_dy(110, 36) As Integer           '速度dy
    Dim ch_Teki1_1_Val36_B_1_2_1_active(110, 36) As Integer       '有効無効
    Dim ch_Teki1_1_Val36_B_1_2_1_cnt(110) As Integer        'cnt

    'Lanbda式オリジナル1  8b(8方向) 8bn(8本の向き) 8bnA(8本の向きの方向)
    Dim ch_Teki1_1_L_Val1_8_b_1_1_0_x(110, 6) As Integer            'x
    ''' <summary>
    ''' Nine L_Val sets, _0 to _8, each with x, y, dx, dy, dr, drt and active tables of 111 x 7
    ''' cells plus a counter. Unlike the E_Val sets, they have no acnt table.
    ''' </summary>
    Dim ch_Teki1_1_L_Val1_8_b_1_1_0_y(110, 6) As Integer            'y
    Dim ch_Teki1_1_L_Val1_8_b_1_1_0_dx(110, 6) As Integer           '速度dx
    Dim ch_Teki1_1_L_Val1_8_b_1_1_0_dy(110, 6) As Integer           '速度dy
    ''' <summary>
    ''' This Double table keeps fractions, while the drt table next to it is Integer.
    ''' </summary>
    Dim ch_Teki1_1_L_Val1_8_b_1_1_0_dr(110, 6) As Double
    Dim ch_Teki1_1_L_Val1_8_b_1_1_0_drt(110, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_0_active(110, 6) As Integer       '有効無効
    Dim ch_Teki1_1_L_Val1_8_b_1_1_0_cnt(110) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_1_x(110, 6) As Integer            'x
    Dim ch_Teki1_1_L_Val1_8_b_1_1_1_y(110, 6) As Integer            'y
    Dim ch_Teki1_1_L_Val1_8_b_1_1_1_dx(110, 6) As Integer           '速度dx
    Dim ch_Teki1_1_L_Val1_8_b_1_1_1_dy(110, 6) As Integer           '速度dy
    Dim ch_Teki1_1_L_Val1_8_b_1_1_1_dr(110, 6) As Double
    Dim ch_Teki1_1_L_Val1_8_b_1_1_1_drt(110, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_1_active(110, 6) As Integer       '有効無効
    Dim ch_Teki1_1_L_Val1_8_b_1_1_1_cnt(110) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_2_x(110, 6) As Integer            'x
    Dim ch_Teki1_1_L_Val1_8_b_1_1_2_y(110, 6) As Integer            'y
    Dim ch_Teki1_1_L_Val1_8_b_1_1_2_dx(110, 6) As Integer           '速度dx
    Dim ch_Teki1_1_L_Val1_8_b_1_1_2_dy(110, 6) As Integer           '速度dy
    Dim ch_Teki1_1_L_Val1_8_b_1_1_2_dr(110, 6) As Double
    Dim ch_Teki1_1_L_Val1_8_b_1_1_2_drt(110, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_2_active(110, 6) As Integer       '有効無効
    Dim ch_Teki1_1_L_Val1_8_b_1_1_2_cnt(110) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_3_x(110, 6) As Integer            'x
    Dim ch_Teki1_1_L_Val1_8_b_1_1_3_y(110, 6) As Integer            'y
    Dim ch_Teki1_1_L_Val1_8_b_1_1_3_dx(110, 6) As Integer           '速度dx
    Dim ch_Teki1_1_L_Val1_8_b_1_1_3_dy(110, 6) As Integer           '速度dy
    Dim ch_Teki1_1_L_Val1_8_b_1_1_3_dr(110, 6) As Double
    Dim ch_Teki1_1_L_Val1_8_b_1_1_3_drt(110, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_3_active(110, 6) As Integer       '有効無効
    Dim ch_Teki1_1_L_Val1_8_b_1_1_3_cnt(110) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_4_x(110, 6) As Integer            'x
    Dim ch_Teki1_1_L_Val1_8_b_1_1_4_y(110, 6) As Integer            'y
    Dim ch_Teki1_1_L_Val1_8_b_1_1_4_dx(110, 6) As Integer           '速度dx
    Dim ch_Teki1_1_L_Val1_8_b_1_1_4_dy(110, 6) As Integer           '速度dy
    Dim ch_Teki1_1_L_Val1_8_b_1_1_4_dr(110, 6) As Double
    Dim ch_Teki1_1_L_Val1_8_b_1_1_4_drt(110, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_4_active(110, 6) As Integer       '有効無効
    Dim ch_Teki1_1_L_Val1_8_b_1_1_4_cnt(110) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_5_x(110, 6) As Integer            'x
    Dim ch_Teki1_1_L_Val1_8_b_1_1_5_y(110, 6) As Integer            'y
    Dim ch_Teki1_1_L_Val1_8_b_1_1_5_dx(110, 6) As Integer           '速度dx
    Dim ch_Teki1_1_L_Val1_8_b_1_1_5_dy(110, 6) As Integer           '速度dy
    Dim ch_Teki1_1_L_Val1_8_b_1_1_5_dr(110, 6) As Double
    Dim ch_Teki1_1_L_Val1_8_b_1_1_5_drt(110, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_5_active(110, 6) As Integer       '有効無効
    Dim ch_Teki1_1_L_Val1_8_b_1_1_5_cnt(110) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_6_x(110, 6) As Integer            'x
    Dim ch_Teki1_1_L_Val1_8_b_1_1_6_y(110, 6) As Integer            'y
    Dim ch_Teki1_1_L_Val1_8_b_1_1_6_dx(110, 6) As Integer           '速度dx
    Dim ch_Teki1_1_L_Val1_8_b_1_1_6_dy(110, 6) As Integer           '速度dy
    Dim ch_Teki1_1_L_Val1_8_b_1_1_6_dr(110, 6) As Double
    Dim ch_Teki1_1_L_Val1_8_b_1_1_6_drt(110, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_6_active(110, 6) As Integer       '有効無効
    Dim ch_Teki1_1_L_Val1_8_b_1_1_6_cnt(110) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_7_x(110, 6) As Integer            'x
    Dim ch_Teki1_1_L_Val1_8_b_1_1_7_y(110, 6) As Integer            'y
    Dim ch_Teki1_1_L_Val1_8_b_1_1_7_dx(110, 6) As Integer           '速度dx
    Dim ch_Teki1_1_L_Val1_8_b_1_1_7_dy(110, 6) As Integer           '速度dy
    Dim ch_Teki1_1_L_Val1_8_b_1_1_7_dr(110, 6) As Double
    Dim ch_Teki1_1_L_Val1_8_b_1_1_7_drt(110, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_7_active(110, 6) As Integer       '有効無効
    Dim ch_Teki1_1_L_Val1_8_b_1_1_7_cnt(110) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_8_x(110, 6) As Integer            'x
    Dim ch_Teki1_1_L_Val1_8_b_1_1_8_y(110, 6) As Integer            'y
    Dim ch_Teki1_1_L_Val1_8_b_1_1_8_dx(110, 6) As Integer           '速度dx
    Dim ch_Teki1_1_L_Val1_8_b_1_1_8_dy(110, 6) As Integer           '速度dy
    Dim ch_Teki1_1_L_Val1_8_b_1_1_8_dr(110, 6) As Double
    Dim ch_Teki1_1_L_Val1_8_b_1_1_8_drt(110, 6) As Integer
    Dim ch_Teki1_1_L_Val1_8_b_1_1_8_active(110, 6) As Integer       '有効無効
    Dim ch_Teki1_1_L_Val1_8_b_1_1_8_cnt(110) As Integer

    ''' <summary>
    ''' Each Item table is 111 x 1. Access needs the form (i, 0), and only the first index varies.
    ''' </summary>
    Dim ch_Item1_1_x(110, 0) As Integer            'x
    Dim ch_Item1_1_y(110, 0) As Integer            'y
    Dim ch_Item1_1_dx(110, 0) As Integer           '速度dx
    Dim ch_Item1_1_dy(110, 0) As Integer           '速度dy

    ''' <summary>
    ''' Two counter tables shaped like the position tables, so (i, 0) addresses all of them at once.
    ''' </summary>
    Dim ch_Item1_1_cnt1_1(110, 0) As Integer
    Dim ch_Item1_1_cn1_1(110, 0) As Integer
    Dim ch_Item1_1_Active(110, 0) As Integer
    ''' <summary>
    ''' A second active table with its own storage, so the two active values for one index are kept
    ''' apart.
    ''' </summary>
    Dim ch_Item1_1_Active2(110, 0) As Integer

    ''' <summary>
    ''' CoinItem tables are 111 x 8 = 888 cells, eight second-index slots per first index, where
    ''' Item has a single slot.
    ''' </summary>
    Dim ch_CoinItem1_1_x(110, 7) As Integer            'x
    Dim ch_CoinItem1_1_y(110, 7) As Integer            'y
    Dim ch_CoinItem1_1_dx(110, 7) As Integer           '速度dx
    Dim ch_CoinItem1_1_dy(110, 7) As Integer           '速度dy

    Dim ch_CoinItem1_1_cnt1_1(110, 7) As Integer
    Dim ch_CoinItem1_1_cn1_1(110, 7) As Integer
    Dim ch_CoinItem1_1_Active(110, 7) As Integer
    Dim ch_CoinItem1_1_Active2(110, 7) As Integer

    ''' <summary>
    ''' VB first runs MyBase.New implicitly, then every field initializer in this class (the values
    ''' of 1, 896 and 504 and every array allocation), and only then the body. InitializeComponent
    ''' therefore already sees those values.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

End Class
