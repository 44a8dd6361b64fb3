Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' These Public instance fields are shared by every part of the partial Form1 and by any code
    ''' holding a reference to the form. Visual Basic runs field initializers after the base Form
    ''' constructor and before the rest of New, so m_Back_No is already 0 when InitializeComponent
    ''' runs.
    ''' </summary>
    Public m_Back_No As Integer = 0
    ''' <summary>
    ''' Unlike m_Back_No, this field starts at 1 rather than 0, so any code that reads it right
    ''' after construction sees 1.
    ''' </summary>
    Public m_Jiki_No As Integer = 1
    ''' <summary>
    ''' It is declared as Integer rather than Boolean, so it can hold any whole number. Its starting
    ''' value is 1.
    ''' </summary>
    Public m_Laser_On As Integer = 1

    ''' <summary>
    ''' Integer tops out at 2,147,483,647. In VB, arithmetic past that raises OverflowException
    ''' unless integer overflow checks are turned off.
    ''' </summary>
    Public m_GameTime As Integer = 0
    ''' <summary>
    ''' Both score fields are instance fields, so each new Form1 starts with m_Score and m_HiScore
    ''' at 0. No value carries over from one instance to another through these declarations.
    ''' </summary>
    Public m_Score As Integer = 0       'スコア
    ''' <summary>
    ''' The declaration alone does not keep m_HiScore at or above m_Score. Any such rule must be
    ''' kept wherever the two are assigned.
    ''' </summary>
    Public m_HiScore As Integer = 0     'ハイスコア
    ''' <summary>
    ''' GameCnt has the same Integer range as m_GameTime. As a worked number, if it were incremented
    ''' 60 times a second it would reach 2,147,483,647 after about 35,791,394 seconds, roughly 414
    ''' days.
    ''' </summary>
    Public GameCnt As Integer = 0

    ''' <summary>
    ''' 1366 / 768 ≈ 1.78, close to 16:9. These are mutable Public fields, not constants, so other
    ''' code can change them.
    ''' </summary>
    Public WG1366 As Integer = 1366 'ウィンドウの幅
    ''' <summary>
    ''' Width and height are separate fields, so changing one leaves the other as it was. The 1366
    ''' by 768 shape holds only while both keep their starting values.
    ''' </summary>
    Public HG768 As Integer = 768   'ウィンドウの高さ

    ''' <summary>
    ''' 480 / 270 is exactly 16 / 9, while 1366 / 768 is only close to it. Scaling this pair up to
    ''' the window size gives factors of about 2.846 (1366 / 480) and 2.844 (768 / 270), so no
    ''' single uniform factor maps one rectangle exactly onto the other.
    ''' </summary>
    Public B270 As Integer = 270
    ''' <summary>
    ''' Like WG1366 and HG768, these are Public mutable fields, so the numbers in their names
    ''' describe only their starting values.
    ''' </summary>
    Public B480 As Integer = 480

    ''' <summary>
    ''' igs1_1, igs_max1_1 and iwfs1_1 all start at 0. As Public instance fields, they can be
    ''' changed from outside Form1 through any reference to the form.
    ''' </summary>
    Public igs1_1 As Integer = 0
    ''' <summary>
    ''' Because igs1_1 and igs_max1_1 both start at 0, the two are equal at construction. Any
    ''' comparison between them starts from that equal state.
    ''' </summary>
    Public igs_max1_1 As Integer = 0
    Public iwfs1_1 As Integer = 0

    ''' <summary>
    ''' Being an Integer, the type does not reject values other than the two listed in its comment.
    ''' The field starts at 1.
    ''' </summary>
    Public D2_1D As Integer = 1 '1=2D,2=3D

    ''' <summary>
    ''' A VB array declaration gives the upper bound, not the count: (29) holds indices 0 to 29, so
    ''' there are 30 shot slots. These seven arrays are parallel and share the shot index, so they
    ''' must keep the same first bound.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Px(29) As Integer
    ''' <summary>
    ''' Py uses the same shot index as Px, so the position of shot i is the pair
    ''' (ch_Jiki1_1_Shot1_1_Px(i), ch_Jiki1_1_Shot1_1_Py(i)).
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Py(29) As Integer
    ''' <summary>
    ''' Dx and Dy are Integers, so any change they hold is a whole number. Fractional motion cannot
    ''' be stored here, unlike in the Double ray arrays further down.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Dx(29) As Integer
    Public ch_Jiki1_1_Shot1_1_Dy(29) As Integer
    ''' <summary>
    ''' Every element starts at 0, so all 30 shot slots begin with the same Active value until code
    ''' sets them one by one.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Active(29) As Integer
    ''' <summary>
    ''' Stf holds one value per shot. Stb, declared next, adds a second index bounded by
    ''' ch_Teki1_1_MAX, giving each shot one value per row of that range.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Stf(29) As Integer
    ''' <summary>
    ''' This is 30 by 56 cells, indexed (shot 0..29, 0..55). Integer array cells start at 0, so
    ''' every flag and counter here begins cleared.
    ''' </summary>
    Public ch_Jiki1_1_Shot1_1_Stb(29, ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' Each of these Double arrays is 56 by 22 cells, indexed (0..55, 0..21). The arrays that take
    ''' a single index, (ch_Teki1_1_MAX), hold one value per row.
    ''' </summary>
    Public sp_bl_1y_Ray2_ww1_x(ch_Teki1_1_MAX, 21) As Double
    ''' <summary>
    ''' The x and y arrays share both indices with every other two-index ww1 array, so entry (r, k)
    ''' in each of them describes the same item.
    ''' </summary>
    Public sp_bl_1y_Ray2_ww1_y(ch_Teki1_1_MAX, 21) As Double
    ''' <summary>
    ''' active is Integer while the coordinates beside it are Double. Mixing the two in one
    ''' expression widens the Integer to Double.
    ''' </summary>
    Public sp_bl_1y_Ray2_ww1_active(ch_Teki1_1_MAX, 21) As Integer
    ''' <summary>
    ''' Dr and Dr2 are two separate Double values per cell. Assigning one never changes the other.
    ''' </summary>
    Public bl_Ray2_ww1_Dr(ch_Teki1_1_MAX, 21) As Double
    Public bl_Ray2_ww1_Dr2(ch_Teki1_1_MAX, 21) As Double
    Public bl_Ray2_ww1_D_Mt(ch_Teki1_1_MAX, 21) As Double
    ''' <summary>
    ''' rot is stored as a Double per cell, so it keeps fractional values that the Integer shot and
    ''' lock arrays cannot hold.
    ''' </summary>
    Public sp_bl_1y_Ray2_ww1_rot(ch_Teki1_1_MAX, 21) As Double
    ''' <summary>
    ''' dx and dy are Doubles, so adding them to x and y step by step accumulates fractions. For
    ''' example, dx = 0.5 added four times moves x by exactly 2.0, whereas an Integer step would
    ''' have to be 0 or 1.
    ''' </summary>
    Public bl_Ray2_ww1_dx(ch_Teki1_1_MAX, 21) As Double
    Public bl_Ray2_ww1_dy(ch_Teki1_1_MAX, 21) As Double
    Public bl_Ray2_ww1_D_Mv(ch_Teki1_1_MAX, 21) As Double
    ''' <summary>
    ''' St and Set_Active are Integer, while On, Suugi100 and Suugi100_2 just below are Double, so
    ''' the per-row values in this block do not all share one type.
    ''' </summary>
    Public bl_Ray2_ww1_St(ch_Teki1_1_MAX) As Integer
    Public bl_Ray2_ww1_Set_Active(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' On is a Double, so a test such as On = 1 is compared as Double. Small whole numbers are
    ''' exact in a Double, so such equality tests behave as they would with Integers.
    ''' </summary>
    Public bl_Ray2_ww1_On(ch_Teki1_1_MAX) As Double
    Public bl_Ray2_ww1_Suugi100(ch_Teki1_1_MAX) As Double
    Public bl_Ray2_ww1_Suugi100_2(ch_Teki1_1_MAX) As Double
    ''' <summary>
    ''' These hold one Double x and one Double y per row, with no second index, unlike the ray
    ''' entries above, which have 22 cells per row.
    ''' </summary>
    Public ch_jiki1_Ray2_ww1_x(ch_Teki1_1_MAX) As Double
    Public ch_jiki1_Ray2_ww1_y(ch_Teki1_1_MAX) As Double

    ''' <summary>
    ''' Lock-on state has 56 slots, indices 0 to 55, kept in parallel across these five arrays.
    ''' </summary>
    Public ch_Jiki1_1_Lock1_1_x(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' The lock x and y are Integers. A value taken from the Double ray arrays through CInt rounds
    ''' halves to even, so 2.5 becomes 2 and 3.5 becomes 4.
    ''' </summary>
    Public ch_Jiki1_1_Lock1_1_y(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' cnt and cn are two separate Integer arrays whose names differ by one letter, so each access
    ''' must name the intended one.
    ''' </summary>
    Public ch_Jiki1_1_Lock1_1_cnt(ch_Teki1_1_MAX) As Integer
    Public ch_Jiki1_1_Lock1_1_cn(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Active starts at 0 in every slot, so no lock slot differs from another until code assigns
    ''' one.
    ''' </summary>
    Public ch_Jiki1_1_Lock1_1_Active(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' Each per-enemy array is declared (ch_Teki1_1_MAX), giving 56 slots indexed 0 to 55. The Px,
    ''' Py, Active and other fields for one enemy sit at the same index, so a loop over enemies must
    ''' run 0 To ch_Teki1_1_MAX on every array together.
    ''' </summary>
    Public ch_Teki1_1_Px(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Px and Py at the same row form that row's position. Dx and Dy, also Integer, can hold only
    ''' whole-number changes.
    ''' </summary>
    Public ch_Teki1_1_Py(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Dx(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Dy(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' BonBon and BonBon_Cnt run parallel per row. The M_Val groups further down repeat the pair
    ''' with a second index, giving each row a separate value per entry there.
    ''' </summary>
    Public ch_Teki1_1_BonBon(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_BonBon_Cnt(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Like every array in this class, Active starts at 0 for every row when the form is
    ''' constructed.
    ''' </summary>
    Public ch_Teki1_1_Active(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Mrt1_1 with Mr1_1, and Drt1_1 with Dr1_1, pair a name ending in t with one without it. The
    ''' E_Val groups use the same pattern for dr and drt, where dr is Double, but here both members
    ''' of each pair are Integer.
    ''' </summary>
    Public ch_Teki1_1_Mrt1_1(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Mr1_1(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Drt1_1(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Dr1_1(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Three Rt/Rot pairs follow, suffixed 1_1, 1_2 and 1_3. Each pair is indexed by the same row,
    ''' and no pair shares storage with another.
    ''' </summary>
    Public ch_Teki1_1_Rt1_1(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Rot1_1(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Rt1_2(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Rot1_2(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Rt1_3(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Rot1_3(ch_Teki1_1_MAX) As Integer
    ''' <summary>
    ''' Sxyt1_1 is a single array, while x and y each get two arrays (Sx1_1 and Sx1_2, Sy1_1 and
    ''' Sy1_2). Each row therefore has one Sxyt1_1 value alongside four Sx/Sy values.
    ''' </summary>
    Public ch_Teki1_1_Sxyt1_1(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Sx1_1(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Sx1_2(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Sy1_1(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_Sy1_2(ch_Teki1_1_MAX) As Integer


    ''' <summary>
    ''' BkfCt1_1 and BkfCnt1_1 are separate per-row Integers, both starting at 0.
    ''' </summary>
    Public ch_Teki1_1_BkfCt1_1(ch_Teki1_1_MAX) As Integer
    Public ch_Teki1_1_BkfCnt1_1(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' These arrays have a smaller first bound than the rest, 19, so 20 rows by 3 entries. An
    ''' index valid for the 56-row arrays can go past 19 here and raise IndexOutOfRangeException.
    ''' </summary>
    Public ch_Teki1_1_E_K_Val0_1_0_x(19, ch_Teki1_1_E_K_Val0_1_0_MAX) As Integer
    ''' <summary>
    ''' This has the same shape as the x array above, (19, ch_Teki1_1_E_K_Val0_1_0_MAX). Every array
    ''' of the E_K group must be indexed with the same pair of indices.
    ''' </summary>
    Public ch_Teki1_1_E_K_Val0_1_0_y(19, ch_Teki1_1_E_K_Val0_1_0_MAX) As Integer
    Public ch_Teki1_1_E_K_Val0_1_0_dx(19, ch_Teki1_1_E_K_Val0_1_0_MAX) As Integer
    Public ch_Teki1_1_E_K_Val0_1_0_dy(19, ch_Teki1_1_E_K_Val0_1_0_MAX) As Integer
    ''' <summary>
    ''' dr is the only Double in the E_K group; the other arrays are Integer.
    ''' </summary>
    Public ch_Teki1_1_E_K_Val0_1_0_dr(19, ch_Teki1_1_E_K_Val0_1_0_MAX) As Double
    Public ch_Teki1_1_E_K_Val0_1_0_drt(19, ch_Teki1_1_E_K_Val0_1_0_MAX) As Integer
    Public ch_Teki1_1_E_K_Val0_1_0_active(19, ch_Teki1_1_E_K_Val0_1_0_MAX) As Integer
    ''' <summary>
    ''' There is one counter per row, with no second index, unlike the x, y and active arrays beside
    ''' it.
    ''' </summary>
    Public ch_Teki1_1_E_K_Val0_1_0_cnt(19) As Integer

    ''' <summary>
    ''' Each group of arrays is declared (rows, n), n being the group's own _MAX, and gives every row
    ''' n + 1 entries: 4 gives 5, 6 gives 7 and 36 gives 37. Loops over a group's second index must
    ''' stop at that group's own bound.
    ''' </summary>
    Public ch_Teki1_1_E_Val0_1_0_x(ch_Teki1_1_MAX, ch_Teki1_1_E_Val0_1_0_MAX) As Integer
    ''' <summary>
    ''' The E_Val0_1_0 group has the same seven two-index fields as the E_K group, but with
    ''' ch_Teki1_1_MAX as its first bound instead of 19. A row index above 19 is therefore valid
    ''' here but not in E_K.
    ''' </summary>
    Public ch_Teki1_1_E_Val0_1_0_y(ch_Teki1_1_MAX, ch_Teki1_1_E_Val0_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val0_1_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_E_Val0_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val0_1_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_E_Val0_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val0_1_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_E_Val0_1_0_MAX) As Double
    Public ch_Teki1_1_E_Val0_1_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_E_Val0_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val0_1_0_active(ch_Teki1_1_MAX, ch_Teki1_1_E_Val0_1_0_MAX) As Integer
    ''' <summary>
    ''' This cnt is sized by ch_Teki1_1_MAX only, not by ch_Teki1_1_E_Val0_1_0_MAX, so it holds one
    ''' count per row rather than one per entry.
    ''' </summary>
    Public ch_Teki1_1_E_Val0_1_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' Each E_Val group repeats the same eight arrays (x, y, dx, dy, dr, drt, active and cnt), with
    ''' its own _MAX as second bound. Memory grows with that bound: a row with second bound 6 has 7
    ''' cells, taking 28 bytes in each Integer array and 56 bytes in the Double dr array.
    ''' </summary>
    Public ch_Teki1_1_E_Val1_1_0_x(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_1_0_y(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_1_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_1_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_1_0_MAX) As Integer
    ''' <summary>
    ''' dr uses 8 bytes per cell, twice the size of an Integer cell, so it is the largest array in
    ''' each group.
    ''' </summary>
    Public ch_Teki1_1_E_Val1_1_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_1_0_MAX) As Double
    Public ch_Teki1_1_E_Val1_1_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_1_0_active(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_1_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The E_Val1_6_1 groups run from suffix 1_0 to 1_4, five groups in all. Each has its own _MAX
    ''' constant, so their second bounds can differ even though the groups look alike.
    ''' </summary>
    Public ch_Teki1_1_E_Val1_6_1_0_x(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_0_y(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_0_MAX) As Double
    Public ch_Teki1_1_E_Val1_6_1_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_0_active(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_0_cnt(ch_Teki1_1_MAX) As Integer

    Public ch_Teki1_1_E_Val1_6_1_1_x(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_1_y(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_1_dx(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_1_dy(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_1_dr(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_1_MAX) As Double
    Public ch_Teki1_1_E_Val1_6_1_1_drt(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_1_active(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_1_cnt(ch_Teki1_1_MAX) As Integer

    Public ch_Teki1_1_E_Val1_6_1_2_x(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_2_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_2_y(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_2_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_2_dx(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_2_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_2_dy(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_2_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_2_dr(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_2_MAX) As Double
    Public ch_Teki1_1_E_Val1_6_1_2_drt(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_2_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_2_active(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_2_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_2_cnt(ch_Teki1_1_MAX) As Integer

    Public ch_Teki1_1_E_Val1_6_1_3_x(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_3_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_3_y(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_3_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_3_dx(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_3_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_3_dy(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_3_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_3_dr(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_3_MAX) As Double
    Public ch_Teki1_1_E_Val1_6_1_3_drt(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_3_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_3_active(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_3_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_3_cnt(ch_Teki1_1_MAX) As Integer

    Public ch_Teki1_1_E_Val1_6_1_4_x(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_4_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_4_y(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_4_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_4_dx(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_4_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_4_dy(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_4_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_4_dr(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_4_MAX) As Double
    Public ch_Teki1_1_E_Val1_6_1_4_drt(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_4_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_4_active(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_1_4_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_1_4_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The E_Val1_6_2 groups mirror the E_Val1_6_1 groups with suffixes 2_0 to 2_4, each again with
    ''' its own bound. An index valid in one group is valid in another only if both _MAX values
    ''' allow it.
    ''' </summary>
    Public ch_Teki1_1_E_Val1_6_2_0_x(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_0_y(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_0_MAX) As Double
    Public ch_Teki1_1_E_Val1_6_2_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_0_active(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_0_cnt(ch_Teki1_1_MAX) As Integer

    Public ch_Teki1_1_E_Val1_6_2_1_x(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_1_y(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_1_dx(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_1_dy(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_1_dr(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_1_MAX) As Double
    Public ch_Teki1_1_E_Val1_6_2_1_drt(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_1_active(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_1_cnt(ch_Teki1_1_MAX) As Integer

    Public ch_Teki1_1_E_Val1_6_2_2_x(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_2_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_2_y(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_2_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_2_dx(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_2_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_2_dy(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_2_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_2_dr(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_2_MAX) As Double
    Public ch_Teki1_1_E_Val1_6_2_2_drt(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_2_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_2_active(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_2_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_2_cnt(ch_Teki1_1_MAX) As Integer

    Public ch_Teki1_1_E_Val1_6_2_3_x(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_3_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_3_y(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_3_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_3_dx(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_3_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_3_dy(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_3_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_3_dr(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_3_MAX) As Double
    Public ch_Teki1_1_E_Val1_6_2_3_drt(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_3_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_3_active(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_3_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_3_cnt(ch_Teki1_1_MAX) As Integer

    Public ch_Teki1_1_E_Val1_6_2_4_x(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_4_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_4_y(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_4_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_4_dx(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_4_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_4_dy(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_4_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_4_dr(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_4_MAX) As Double
    Public ch_Teki1_1_E_Val1_6_2_4_drt(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_4_MAX) As Integer
    Public ch_Teki1_1_E_Val1_6_2_4_active(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_6_2_4_MAX) As Integer
    ''' <summary>
    ''' As in every group, cnt is sized by ch_Teki1_1_MAX alone, so its length matches the row count
    ''' of the two-index arrays beside it.
    ''' </summary>
    Public ch_Teki1_1_E_Val1_6_2_4_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' A 56 by 37 Integer array holds 56 × 37 = 2072 cells, or about 8.3 KB, and this file declares
    ''' many such groups. All of them are allocated when the form is constructed, whether or not
    ''' they are used.
    ''' </summary>
    Public ch_Teki1_1_E_Val1_36_1_0_x(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_36_1_0_y(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_36_1_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_36_1_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_36_1_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_0_MAX) As Double
    Public ch_Teki1_1_E_Val1_36_1_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_36_1_0_active(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_36_1_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' Each E_Val1_36 group is a full set of seven two-index arrays plus cnt. With n as the group's
    ''' _MAX and R as ch_Teki1_1_MAX, one group holds 6 × (R + 1) × (n + 1) Integer cells, (R + 1) ×
    ''' (n + 1) Double cells and R + 1 cnt values.
    ''' </summary>
    Public ch_Teki1_1_E_Val1_36_1_1_x(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_36_1_1_y(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_36_1_1_dx(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_36_1_1_dy(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_36_1_1_dr(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_1_MAX) As Double
    Public ch_Teki1_1_E_Val1_36_1_1_drt(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_36_1_1_active(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_36_1_1_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The 36_1_1_1_0 and 36_1_1_1_1 names extend 36_1_1 with two more parts. They are separate
    ''' groups with their own bounds, not slices of the 36_1_1 arrays.
    ''' </summary>
    Public ch_Teki1_1_E_Val1_36_1_1_1_0_x(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_1_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_36_1_1_1_0_y(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_1_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_36_1_1_1_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_1_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_36_1_1_1_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_1_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_36_1_1_1_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_1_1_0_MAX) As Double
    Public ch_Teki1_1_E_Val1_36_1_1_1_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_1_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_36_1_1_1_0_active(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_1_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(ch_Teki1_1_MAX) As Integer

    Public ch_Teki1_1_E_Val1_36_1_1_1_1_x(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_1_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_36_1_1_1_1_y(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_1_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_36_1_1_1_1_dx(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_1_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_36_1_1_1_1_dy(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_1_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_36_1_1_1_1_dr(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_1_1_1_MAX) As Double
    Public ch_Teki1_1_E_Val1_36_1_1_1_1_drt(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_1_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_36_1_1_1_1_active(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_36_1_1_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The S1_36 groups, and the S1_36r groups that follow, have the same eight-field shape as the
    ''' 36_1_1_1 groups. Each is bounded by its own _MAX constant.
    ''' </summary>
    Public ch_Teki1_1_E_Val1_S1_36_1_1_1_0_x(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36_1_1_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_S1_36_1_1_1_0_y(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36_1_1_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_S1_36_1_1_1_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36_1_1_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_S1_36_1_1_1_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36_1_1_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_S1_36_1_1_1_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36_1_1_1_0_MAX) As Double
    Public ch_Teki1_1_E_Val1_S1_36_1_1_1_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36_1_1_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_S1_36_1_1_1_0_active(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36_1_1_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(ch_Teki1_1_MAX) As Integer

    Public ch_Teki1_1_E_Val1_S1_36_1_1_1_1_x(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36_1_1_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_S1_36_1_1_1_1_y(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36_1_1_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_S1_36_1_1_1_1_dx(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36_1_1_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_S1_36_1_1_1_1_dy(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36_1_1_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_S1_36_1_1_1_1_dr(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36_1_1_1_1_MAX) As Double
    Public ch_Teki1_1_E_Val1_S1_36_1_1_1_1_drt(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36_1_1_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_S1_36_1_1_1_1_active(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36_1_1_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The S1_36r arrays are distinct fields from the S1_36 arrays of the same suffix, so state
    ''' written to one group never appears in the other.
    ''' </summary>
    Public ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_x(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_y(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_MAX) As Double
    Public ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_active(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_MAX) As Integer
    Public ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(ch_Teki1_1_MAX) As Integer

    Public ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_x(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_y(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_dx(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_dy(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_dr(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_MAX) As Double
    Public ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_drt(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_active(ch_Teki1_1_MAX, ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_MAX) As Integer
    Public ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The Val36 groups have no dr or drt arrays, unlike the E_Val groups, so code that copies
    ''' between the two kinds cannot move those two fields.
    ''' </summary>
    Public ch_Teki1_1_Val36_1_1_1_x(ch_Teki1_1_MAX, 36) As Integer
    ''' <summary>
    ''' Val36 arrays use the literal 36 as their second bound rather than a named _MAX. Each row
    ''' therefore has 37 entries, 0 to 36, and changing that size means editing every line of these
    ''' groups.
    ''' </summary>
    Public ch_Teki1_1_Val36_1_1_1_y(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_1_dx(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_1_dy(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_1_active(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_1_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' Nine Val36 groups are declared: 1_1_1 to 1_1_4, 1_2_1 to 1_2_4, and 36e_1_1. Each has five
    ''' two-index Integer arrays of 37 cells per row, so one row across all of them is 9 × 5 × 37 ×
    ''' 4 = 6660 bytes.
    ''' </summary>
    Public ch_Teki1_1_Val36_1_1_2_x(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_2_y(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_2_dx(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_2_dy(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_2_active(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_2_cnt(ch_Teki1_1_MAX) As Integer

    Public ch_Teki1_1_Val36_1_1_3_x(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_3_y(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_3_dx(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_3_dy(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_3_active(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_3_cnt(ch_Teki1_1_MAX) As Integer

    Public ch_Teki1_1_Val36_1_1_4_x(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_4_y(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_4_dx(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_4_dy(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_4_active(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_1_4_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The 1_2 groups repeat the 1_1 groups entry for entry. Their storage is separate, so writing
    ''' to one never shows in the other.
    ''' </summary>
    Public ch_Teki1_1_Val36_1_2_1_x(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_1_y(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_1_dx(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_1_dy(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_1_active(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_1_cnt(ch_Teki1_1_MAX) As Integer

    Public ch_Teki1_1_Val36_1_2_2_x(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_2_y(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_2_dx(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_2_dy(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_2_active(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_2_cnt(ch_Teki1_1_MAX) As Integer

    Public ch_Teki1_1_Val36_1_2_3_x(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_3_y(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_3_dx(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_3_dy(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_3_active(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_3_cnt(ch_Teki1_1_MAX) As Integer

    Public ch_Teki1_1_Val36_1_2_4_x(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_4_y(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_4_dx(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_4_dy(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_4_active(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36_1_2_4_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' Val36e_1_1 has the same five two-index arrays and one cnt as the other Val36 groups, with no
    ''' dr or drt.
    ''' </summary>
    Public ch_Teki1_1_Val36e_1_1_x(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36e_1_1_y(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36e_1_1_dx(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36e_1_1_dy(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36e_1_1_active(ch_Teki1_1_MAX, 36) As Integer
    Public ch_Teki1_1_Val36e_1_1_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' The M_Val groups have 6 entries per row, indices 0 to 5. Beyond the usual fields they carry
    ''' acnt, bonbon and bonbon_cnt, and each of these must be sized like the rest of its group.
    ''' </summary>
    Public ch_Teki1_1_M_Val1_1_0_x(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_0_MAX) As Integer
    Public ch_Teki1_1_M_Val1_1_0_y(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_0_MAX) As Integer
    Public ch_Teki1_1_M_Val1_1_0_dx(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_0_MAX) As Integer
    Public ch_Teki1_1_M_Val1_1_0_dy(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_0_MAX) As Integer
    Public ch_Teki1_1_M_Val1_1_0_dr(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_0_MAX) As Double
    Public ch_Teki1_1_M_Val1_1_0_drt(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_0_MAX) As Integer
    ''' <summary>
    ''' acnt has a second index, giving one value per entry, while cnt at the end of the group has
    ''' one value per row. The two counters are independent.
    ''' </summary>
    Public ch_Teki1_1_M_Val1_1_0_acnt(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_0_MAX) As Integer
    ''' <summary>
    ''' bonbon and bonbon_cnt mirror ch_Teki1_1_BonBon and ch_Teki1_1_BonBon_Cnt, but with one value
    ''' per entry. The declarations do not link them, so the per-row and per-entry values change
    ''' only when code assigns each one.
    ''' </summary>
    Public ch_Teki1_1_M_Val1_1_0_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_0_MAX) As Integer
    Public ch_Teki1_1_M_Val1_1_0_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_0_MAX) As Integer
    Public ch_Teki1_1_M_Val1_1_0_active(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_0_MAX) As Integer
    Public ch_Teki1_1_M_Val1_1_0_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' M_Val1_1_1 repeats the M_Val1_1_0 fields with its own bound, ch_Teki1_1_M_Val1_1_1_MAX, so
    ''' the two groups can differ in width.
    ''' </summary>
    Public ch_Teki1_1_M_Val1_1_1_x(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_1_MAX) As Integer
    Public ch_Teki1_1_M_Val1_1_1_y(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_1_MAX) As Integer
    Public ch_Teki1_1_M_Val1_1_1_dx(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_1_MAX) As Integer
    Public ch_Teki1_1_M_Val1_1_1_dy(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_1_MAX) As Integer
    Public ch_Teki1_1_M_Val1_1_1_dr(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_1_MAX) As Double
    Public ch_Teki1_1_M_Val1_1_1_drt(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_1_MAX) As Integer
    Public ch_Teki1_1_M_Val1_1_1_acnt(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_1_MAX) As Integer
    Public ch_Teki1_1_M_Val1_1_1_bonbon(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_1_MAX) As Integer
    Public ch_Teki1_1_M_Val1_1_1_bonbon_cnt(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_1_MAX) As Integer
    Public ch_Teki1_1_M_Val1_1_1_active(ch_Teki1_1_MAX, ch_Teki1_1_M_Val1_1_1_MAX) As Integer
    Public ch_Teki1_1_M_Val1_1_1_cnt(ch_Teki1_1_MAX) As Integer

    ''' <summary>
    ''' A second bound of 0 still leaves one valid column, index 0, so there is one item slot per
    ''' row. Every access must pass the second index as 0.
    ''' </summary>
    Public ch_Item1_1_x(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer
    ''' <summary>
    ''' For row r, the single slot's position is (ch_Item1_1_x(r, 0), ch_Item1_1_y(r, 0)).
    ''' </summary>
    Public ch_Item1_1_y(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer
    Public ch_Item1_1_dx(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer
    Public ch_Item1_1_dy(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer
    ''' <summary>
    ''' cnt1_1 and cn1_1 are two separate counters per slot, and both start at 0.
    ''' </summary>
    Public ch_Item1_1_cnt1_1(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer
    Public ch_Item1_1_cn1_1(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer
    ''' <summary>
    ''' Active and Active2 are two independent Integer values per slot. Setting one does not change
    ''' the other.
    ''' </summary>
    Public ch_Item1_1_Active(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer
    Public ch_Item1_1_Active2(ch_Teki1_1_MAX, ch_Item1_1_MAX) As Integer

    ''' <summary>
    ''' There are 8 coin slots per row, indices 0 to 7.
    ''' </summary>
    Public ch_CoinItem1_1_x(ch_Teki1_1_MAX, ch_CoinItem1_1_MAX) As Integer
    ''' <summary>
    ''' The coin arrays mirror the item arrays field for field, but use ch_CoinItem1_1_MAX as their
    ''' second bound. A loop written for items must change its upper bound when reused for coins.
    ''' </summary>
    Public ch_CoinItem1_1_y(ch_Teki1_1_MAX, ch_CoinItem1_1_MAX) As Integer
    Public ch_CoinItem1_1_dx(ch_Teki1_1_MAX, ch_CoinItem1_1_MAX) As Integer
    Public ch_CoinItem1_1_dy(ch_Teki1_1_MAX, ch_CoinItem1_1_MAX) As Integer
    Public ch_CoinItem1_1_cnt1_1(ch_Teki1_1_MAX, ch_CoinItem1_1_MAX) As Integer
    Public ch_CoinItem1_1_cn1_1(ch_Teki1_1_MAX, ch_CoinItem1_1_MAX) As Integer
    ''' <summary>
    ''' As with items, Active and Active2 here are independent per-slot Integers that start at 0.
    ''' </summary>
    Public ch_CoinItem1_1_Active(ch_Teki1_1_MAX, ch_CoinItem1_1_MAX) As Integer
    Public ch_CoinItem1_1_Active2(ch_Teki1_1_MAX, ch_CoinItem1_1_MAX) As Integer

    ''' <summary>
    ''' Both values are negative, so this starting position lies outside the 0..1366 by 0..768
    ''' window area until it is moved.
    ''' </summary>
    Public ch_GameOver1_2_Px As Integer = -2550
    Public ch_GameOver1_2_Py As Integer = -5550
    ''' <summary>
    ''' Dx and Dy start at 0, so the position stays at (-2550, -5550) until something changes them.
    ''' As a worked number, a Dy of 10 added per step would need 555 steps to bring Py from -5550 to
    ''' 0.
    ''' </summary>
    Public ch_GameOver1_2_Dx As Integer = 0
    Public ch_GameOver1_2_Dy As Integer = 0

    ''' <summary>
    ''' InitializeComponent must stay first, because it creates the form's controls and components
    ''' before anything else uses them.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' The debugger steps over this method instead of stopping in it.
    ''' </summary>
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Try/Finally makes MyBase.Dispose run even if disposing the components throws, so the
        ' base Form still releases its handle and resources.
        Try
            ' When disposing is False the call comes from the finalizer, and other managed objects
            ' must not be touched; components is Nothing when the form holds no components.
            If disposing AndAlso components IsNot Nothing Then
                ' Disposing the container disposes every component it holds, so those components
                ' are released together with the form.
                components.Dispose()
            End If
        Finally
            ' Passing the same disposing flag lets the base Form apply the same finalizer rule.
            ' Form's own Dispose also releases its window handle and child controls.
            MyBase.Dispose(disposing)
        End Try
    End Sub

End Class
