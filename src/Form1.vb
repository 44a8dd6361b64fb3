' Declares the state of a Windows Forms form: PictureBox controls and a Timer held in WithEvents
' fields, public Integer fields for positions, deltas, flags and counters, and Public Const
' limits. Every instance field starts at 0 or Nothing when a Form1 is constructed, and each Form1
' instance has its own copy. The constants are implicitly Shared and fixed at compile time, so
' they can be read as Form1.name without an instance. Because the controls are WithEvents, a
' Handles clause binds to whatever control object the field holds at the time.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Holds no container until code assigns one, so any use of it, such as disposing components
    ''' through it, has to test for Nothing first.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' WithEvents fields compile to properties, so assigning a new PictureBox moves any
    ''' Handles-bound event handlers from the old control to the new one, and assigning Nothing
    ''' leaves those handlers with no source.
    ''' </summary>
    Friend WithEvents picOnScreen1 As System.Windows.Forms.PictureBox
    Friend WithEvents picOffScreen1 As System.Windows.Forms.PictureBox
    Friend WithEvents picTitle01 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A Windows Forms Timer raises Tick on the UI thread, so a handler can touch these controls
    ''' and the Integer fields below without locking. A handler that runs longer than the Interval
    ''' delays later ticks instead of overlapping them.
    ''' </summary>
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents picJikiSelect1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picJikiSelect1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack2_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack3_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picJiki1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picJiki1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picJiki1_1Shot1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picJiki1_2Shot1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack1_1_01l_add1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack1_1_01l As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Eleven separate controls, numbered 0 through 10, rather than an array, so code that steps
    ''' through them cannot index them and must name each one.
    ''' </summary>
    Friend WithEvents picBakuhatu1_0 As System.Windows.Forms.PictureBox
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
    ''' <summary>
    ''' This _00 field and picK1_1_Hou1_1_0, declared further down, are distinct controls whose
    ''' names differ only by the doubled zero.
    ''' </summary>
    Friend WithEvents picK1_1_Hou1_1_00 As System.Windows.Forms.PictureBox
    Friend WithEvents picK1_1_Hou1_1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picK1_1_Hou1_1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picK1_1_Hou1_1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picK1_1_Hou1_1_4 As System.Windows.Forms.PictureBox
    Friend WithEvents picK1_1_Hou1_1_3_Val1_1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picK1_1_Hou1_2_00 As System.Windows.Forms.PictureBox
    Friend WithEvents picK1_1_Hou1_2_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picK1_1_Hou1_2_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picK1_1_Hou1_2_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picK1_1_Hou1_2_4 As System.Windows.Forms.PictureBox
    Friend WithEvents picK1_1_Hou1_2_3_Val1_1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki2_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki3_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki4_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki5_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki6_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picTeki1_4 As System.Windows.Forms.PictureBox
    Friend WithEvents picBsTeki1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picBsTeki1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picBsTeki1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picBsTeki1_4 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' Distinct from picK1_1_Hou1_1_00 above, just as picK1_1_Hou1_2_0 on the next line is distinct
    ''' from picK1_1_Hou1_2_00.
    ''' </summary>
    Friend WithEvents picK1_1_Hou1_1_0 As System.Windows.Forms.PictureBox
    Friend WithEvents picK1_1_Hou1_2_0 As System.Windows.Forms.PictureBox
    Friend WithEvents picBack3_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picRaystar1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picJBack0_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picE_Val1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picE_Val1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picE_Val1_4 As System.Windows.Forms.PictureBox
    Friend WithEvents picE_Val1_5 As System.Windows.Forms.PictureBox
    Friend WithEvents picE_Val1_6 As System.Windows.Forms.PictureBox
    Friend WithEvents picLayerImage1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picE_Val1_6_1_0 As System.Windows.Forms.PictureBox
    Friend WithEvents picE_Val1_6_1_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picE_Val1_6_1_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picE_Val1_6_1_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picE_Val1_6_1_4 As System.Windows.Forms.PictureBox
    Friend WithEvents picE_Val1_6_2_1 As System.Windows.Forms.PictureBox
    Friend WithEvents picE_Val1_6_2_2 As System.Windows.Forms.PictureBox
    Friend WithEvents picE_Val1_6_2_3 As System.Windows.Forms.PictureBox
    Friend WithEvents picE_Val1_6_2_4 As System.Windows.Forms.PictureBox
    Friend WithEvents picE_Val36_1_1 As System.Windows.Forms.PictureBox

    ''' <summary>
    ''' Positions and deltas are plain Integers, so movement is in whole units only. VB checks
    ''' Integer arithmetic for overflow by default, so a sum past 2147483647 raises
    ''' OverflowException instead of wrapping, unless the project turns that check off.
    ''' </summary>
    Public ch_Back1_1_Px As Integer
    Public ch_Back1_1_Py As Integer
    Public ch_Back1_1_Dx As Integer
    Public ch_Back1_1_Dy As Integer

    Public ch_Back0_1_Px As Integer
    Public ch_Back0_1_Py As Integer
    Public ch_Back0_1_Dx As Integer
    Public ch_Back0_1_Dy As Integer
    ''' <summary>
    ''' No range is enforced on these fields or on their ch_Jiki1_1 counterparts, so any bounds they
    ''' must stay within are kept only by the code that updates them.
    ''' </summary>
    Public ch_Back0_1_Sxyt1_1 As Integer
    Public ch_Back0_1_Sx1_1 As Integer
    Public ch_Back0_1_Sx1_2 As Integer
    Public ch_Back0_1_Sy1_1 As Integer
    Public ch_Back0_1_Sy1_2 As Integer
    ''' <summary>
    ''' BkfCt1_1 and BkfCnt1_1 are two separate fields whose names differ only by Ct versus Cnt.
    ''' Using one in place of the other still compiles.
    ''' </summary>
    Public ch_Back0_1_BkfCt1_1 As Integer
    Public ch_Back0_1_BkfCnt1_1 As Integer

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
    ''' BonBon, BonBon_Cnt and Active are Integers, not Booleans. In VB any nonzero value is True in
    ''' a truth test, so a test like If x Then and a test like If x = 1 Then give different results
    ''' for values other than 0 and 1.
    ''' </summary>
    Public ch_Jiki1_1_BonBon As Integer
    Public ch_Jiki1_1_BonBon_Cnt As Integer
    Public ch_Jiki1_1_Active As Integer

    Public ch_Jiki1_1_Shot1_1_Py_Ft As Integer
    Public ch_Jiki1_1_Shot1_1_Py_St As Integer


    ''' <summary>
    ''' Each Const is substituted at compile time, so changing a limit requires rebuilding every
    ''' assembly that uses it. Used as a VB array bound, a limit gives bound plus one elements; here
    ''' that is indices 0 through 55, which is 56 slots.
    ''' </summary>
    Public Const ch_Teki1_1_MAX As Integer = 55

    Public Const ch_Teki1_1_E_K_Val0_1_0_MAX As Integer = 2

    Public Const ch_Teki1_1_E_Val0_1_0_MAX As Integer = 4

    Public Const ch_Teki1_1_E_Val1_1_0_MAX As Integer = 6

    Public Const ch_Teki1_1_E_Val1_6_1_0_MAX As Integer = 6

    Public Const ch_Teki1_1_E_Val1_6_1_1_MAX As Integer = 6

    Public Const ch_Teki1_1_E_Val1_6_1_2_MAX As Integer = 6

    Public Const ch_Teki1_1_E_Val1_6_1_3_MAX As Integer = 6

    Public Const ch_Teki1_1_E_Val1_6_1_4_MAX As Integer = 6

    Public Const ch_Teki1_1_E_Val1_6_2_0_MAX As Integer = 6

    Public Const ch_Teki1_1_E_Val1_6_2_1_MAX As Integer = 6

    Public Const ch_Teki1_1_E_Val1_6_2_2_MAX As Integer = 6

    Public Const ch_Teki1_1_E_Val1_6_2_3_MAX As Integer = 6

    Public Const ch_Teki1_1_E_Val1_6_2_4_MAX As Integer = 6

    ''' <summary>
    ''' The 36 limits and the 6 limits above are independent constants. Nothing here ties one to
    ''' another, so editing one leaves the others unchanged.
    ''' </summary>
    Public Const ch_Teki1_1_E_Val1_36_1_0_MAX As Integer = 36

    Public Const ch_Teki1_1_E_Val1_36_1_1_MAX As Integer = 36

    Public Const ch_Teki1_1_E_Val1_36_1_1_1_0_MAX As Integer = 36

    Public Const ch_Teki1_1_E_Val1_36_1_1_1_1_MAX As Integer = 36

    Public Const ch_Teki1_1_E_Val1_S1_36_1_1_1_0_MAX As Integer = 36

    Public Const ch_Teki1_1_E_Val1_S1_36_1_1_1_1_MAX As Integer = 36

    Public Const ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_MAX As Integer = 36

    Public Const ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_MAX As Integer = 36



    ''' <summary>
    ''' Like the other limits, this 5 is inclusive when used as a For upper bound from 0, so such a
    ''' loop runs six times.
    ''' </summary>
    Public Const ch_Teki1_1_M_Val1_1_0_MAX As Integer = 5

    Public Const ch_Teki1_1_M_Val1_1_1_MAX As Integer = 5

    ''' <summary>
    ''' E51 through E55 repeat the same eight-field layout as separate fields rather than an array
    ''' or structure. Any change to how one group is handled must be repeated for each group by
    ''' name. All eight fields in each group start at 0.
    ''' </summary>
    Public ch_Teki1_1_E51_B_Laser1_1_Px As Integer
    Public ch_Teki1_1_E51_B_Laser1_1_Py As Integer
    Public ch_Teki1_1_E51_B_Laser1_1_Dx As Integer
    Public ch_Teki1_1_E51_B_Laser1_1_Dy As Integer
    ''' <summary>
    ''' Active is an Integer here too, so the truth-test caveat noted for ch_Jiki1_1_Active applies
    ''' to each laser group.
    ''' </summary>
    Public ch_Teki1_1_E51_B_Laser1_1_Active As Integer
    Public ch_Teki1_1_E51_B_Laser1_1_acnt As Integer
    Public ch_Teki1_1_E51_B_Laser1_1_acnt2 As Integer
    Public ch_Teki1_1_E51_B_Laser1_1_cnt As Integer

    Public ch_Teki1_1_E52_B_Laser1_1_Px As Integer
    Public ch_Teki1_1_E52_B_Laser1_1_Py As Integer
    Public ch_Teki1_1_E52_B_Laser1_1_Dx As Integer
    Public ch_Teki1_1_E52_B_Laser1_1_Dy As Integer
    Public ch_Teki1_1_E52_B_Laser1_1_Active As Integer
    Public ch_Teki1_1_E52_B_Laser1_1_acnt As Integer
    Public ch_Teki1_1_E52_B_Laser1_1_acnt2 As Integer
    Public ch_Teki1_1_E52_B_Laser1_1_cnt As Integer

    Public ch_Teki1_1_E53_B_Laser1_1_Px As Integer
    Public ch_Teki1_1_E53_B_Laser1_1_Py As Integer
    Public ch_Teki1_1_E53_B_Laser1_1_Dx As Integer
    Public ch_Teki1_1_E53_B_Laser1_1_Dy As Integer
    Public ch_Teki1_1_E53_B_Laser1_1_Active As Integer
    Public ch_Teki1_1_E53_B_Laser1_1_acnt As Integer
    Public ch_Teki1_1_E53_B_Laser1_1_acnt2 As Integer
    Public ch_Teki1_1_E53_B_Laser1_1_cnt As Integer

    Public ch_Teki1_1_E54_B_Laser1_1_Px As Integer
    Public ch_Teki1_1_E54_B_Laser1_1_Py As Integer
    Public ch_Teki1_1_E54_B_Laser1_1_Dx As Integer
    Public ch_Teki1_1_E54_B_Laser1_1_Dy As Integer
    Public ch_Teki1_1_E54_B_Laser1_1_Active As Integer
    Public ch_Teki1_1_E54_B_Laser1_1_acnt As Integer
    Public ch_Teki1_1_E54_B_Laser1_1_acnt2 As Integer
    Public ch_Teki1_1_E54_B_Laser1_1_cnt As Integer

    Public ch_Teki1_1_E55_B_Laser1_1_Px As Integer
    Public ch_Teki1_1_E55_B_Laser1_1_Py As Integer
    Public ch_Teki1_1_E55_B_Laser1_1_Dx As Integer
    Public ch_Teki1_1_E55_B_Laser1_1_Dy As Integer
    Public ch_Teki1_1_E55_B_Laser1_1_Active As Integer
    Public ch_Teki1_1_E55_B_Laser1_1_acnt As Integer
    Public ch_Teki1_1_E55_B_Laser1_1_acnt2 As Integer
    Public ch_Teki1_1_E55_B_Laser1_1_cnt As Integer

    ''' <summary>
    ''' A limit of 0 still gives one slot, index 0, as a VB array bound. A For loop from 0 to it
    ''' runs once, not zero times.
    ''' </summary>
    Public Const ch_Item1_1_MAX As Integer = 0

    ''' <summary>
    ''' Used as an inclusive For bound starting at 0, this 7 gives eight passes, for indices 0
    ''' through 7.
    ''' </summary>
    Public Const ch_CoinItem1_1_MAX As Integer = 7

End Class
