' Puts the form's shared game fields into a fixed starting state by plain assignment, in one fixed
' order. The two background models and the player model get starting positions and zeroed motion
' and counters, with the player marked active. The player's 30 shot slots and the per-enemy laser
' segments are parked at large negative coordinates. InitCoinItem1_1 and InitItem1_1 run next,
' then every enemy slot and its many bullet pools are cleared, and seven further Init routines run
' last. Every For loop runs to its bound inclusively, so each array written here must have an
' upper bound at least that high, or the run stops with an IndexOutOfRangeException.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Private Sub InitData1_1()

        '固定キャラ1_1_------------------------------------
        'モデル1_1_
        ch_Back1_1_Px = 0
        ch_Back1_1_Py = 0

        ' Zeroing both deltas means this model does not drift until some other routine gives it a
        ' velocity.
        ch_Back1_1_Dx = 0
        ch_Back1_1_Dy = 0


        'モデル1_1_3_1_
        ch_Back0_1_Px = (B270 - 240) / 2
        ' Starts this model 200 units past B480 on the Y axis, the same starting Y the player
        ' model gets below.
        ch_Back0_1_Py = B480 + 200

        ch_Back0_1_Dx = 0
        ch_Back0_1_Dy = 0

        ' Five counters for this model are all set to 0, so any logic that steps them starts from
        ' a known value.
        ch_Back0_1_Sxyt1_1 = 0
        ch_Back0_1_Sx1_1 = 0
        ch_Back0_1_Sx1_2 = 0
        ch_Back0_1_Sy1_1 = 0
        ch_Back0_1_Sy1_2 = 0

        ' Both Bkf counters start at 0 together, so a comparison between them begins level.
        ch_Back0_1_BkfCt1_1 = 0
        ch_Back0_1_BkfCnt1_1 = 0


        'ADD ON------------------------------------------------------
        'mode1_1_1_-start -------------------------------------------------

        '自機キャラ_1_----------------------------------------------------------------------
        'キャラモデル_1_1_
        ch_Jiki1_1_Px = (B270 - 50) / 2
        ch_Jiki1_1_Py = B480 + 200

        ' The player starts motionless; later movement has to come from whatever sets these
        ' deltas.
        ch_Jiki1_1_Dx = 0
        ch_Jiki1_1_Dy = 0

        ' The player's four S fields are zeroed as a group, matching the matching fields on the
        ' background model.
        ch_Jiki1_1_Sx1_1 = 0
        ch_Jiki1_1_Sx1_2 = 0
        ch_Jiki1_1_Sy1_1 = 0
        ch_Jiki1_1_Sy1_2 = 0

        ch_Jiki1_1_BkfCt1_1 = 0
        ch_Jiki1_1_BkfCnt1_1 = 0

        ' The BonBon value and its counter are cleared together so they start consistent with each
        ' other.
        ch_Jiki1_1_BonBon = 0
        ch_Jiki1_1_BonBon_Cnt = 0

        ' The player starts flagged active (1), unlike every enemy slot, which starts at 0 further
        ' down.
        ch_Jiki1_1_Active = 1

        ' Loops over shot slots 0 to 29 inclusive, so each player shot array needs at least 30
        ' elements.
        For n5 As Integer = 0 To 29
            ' Inactive shots are parked at -5550 on both axes rather than at 0, so a cleared slot
            ' never sits at the origin.
            ch_Jiki1_1_Shot1_1_Px(n5) = -5550
            ch_Jiki1_1_Shot1_1_Py(n5) = -5550
            ch_Jiki1_1_Shot1_1_Dx(n5) = 0
            ch_Jiki1_1_Shot1_1_Dy(n5) = 0
            ch_Jiki1_1_Shot1_1_Active(n5) = 0
            ch_Jiki1_1_Shot1_1_Stf(n5) = 0
            ' Stb is a two-dimensional table indexed by shot slot and enemy slot; its second
            ' dimension must reach ch_Teki1_1_MAX.
            For n6 As Integer = 0 To ch_Teki1_1_MAX
                ch_Jiki1_1_Shot1_1_Stb(n5, n6) = 0
            Next n6
        Next n5

        ' These two values are player-wide rather than per slot, so they are reset once outside
        ' the loop.
        ch_Jiki1_1_Shot1_1_Py_Ft = 0
        ch_Jiki1_1_Shot1_1_Py_St = 0


        'lazer初期化
        '-Ray2_1_1_1_Val1_1_1_  自機 

        For n5 As Integer = 0 To ch_Teki1_1_MAX
            ' Each enemy slot owns 21 laser segments (0 to 20); the tables are indexed by enemy
            ' slot first and segment second.
            For n6 As Integer = 0 To 20
                '火山岩1
                sp_bl_1y_Ray2_ww1_x(n5, n6) = -2550
                sp_bl_1y_Ray2_ww1_y(n5, n6) = -3550
                sp_bl_1y_Ray2_ww1_active(n5, n6) = 0
                bl_Ray2_ww1_Dr(n5, n6) = 0
                bl_Ray2_ww1_Dr2(n5, n6) = 0
                bl_Ray2_ww1_D_Mt(n5, n6) = 0
                bl_Ray2_ww1_dx(n5, n6) = 0
                bl_Ray2_ww1_dy(n5, n6) = 0
                sp_bl_1y_Ray2_ww1_rot(n5, n6) = 0
                bl_Ray2_ww1_D_Mv(n5, n6) = 0
            Next n6

            ' These per-enemy flags and counters are reset after that enemy's segment loop, once
            ' per enemy slot.
            bl_Ray2_ww1_Set_Active(n5) = 0
            bl_Ray2_ww1_St(n5) = 0

            bl_Ray2_ww1_On(n5) = 0

            ' The per-enemy anchor point uses the same (-2550, -3550) pair as its segments, so an
            ' unused anchor and its segments hold equal coordinates.
            ch_jiki1_Ray2_ww1_x(n5) = -2550
            ch_jiki1_Ray2_ww1_y(n5) = -3550

            bl_Ray2_ww1_Suugi100(n5) = 0
            bl_Ray2_ww1_Suugi100_2(n5) = 0
        Next n5

        ' Runs after the player and laser state has been reset and before any enemy slot is
        ' cleared, so it cannot read enemy fields that are already reset.
        InitCoinItem1_1()
        InitItem1_1()

        '敵キャラ
        For n5 As Integer = 0 To ch_Teki1_1_MAX
            ' Every enemy slot gets the same centred X for a 30-wide span, with B270 = 480 giving
            ' 225, while Y is parked at -2550.
            ch_Teki1_1_Px(n5) = (B270 - 30) / 2
            ch_Teki1_1_Py(n5) = -2550

            ch_Teki1_1_Dx(n5) = 0
            ch_Teki1_1_Dy(n5) = 0

            ch_Teki1_1_BonBon(n5) = 0
            ch_Teki1_1_BonBon_Cnt(n5) = 0

            ' Every enemy starts inactive, so only code that sets this flag to a nonzero value
            ' brings an enemy into play.
            ch_Teki1_1_Active(n5) = 0

            ' The rotation and scale counters below are zeroed in pairs, so each timer and its
            ' value start at 0 together.
            ch_Teki1_1_Mrt1_1(n5) = 0
            ch_Teki1_1_Mr1_1(n5) = 0

            ch_Teki1_1_Drt1_1(n5) = 0
            ch_Teki1_1_Dr1_1(n5) = 0

            ch_Teki1_1_Drt1_1(n5) = 0
            ch_Teki1_1_Dr1_1(n5) = 0

            ch_Teki1_1_Rt1_1(n5) = 0
            ch_Teki1_1_Rot1_1(n5) = 0

            ch_Teki1_1_Rt1_2(n5) = 0
            ch_Teki1_1_Rot1_2(n5) = 0

            ch_Teki1_1_Rt1_3(n5) = 0
            ch_Teki1_1_Rot1_3(n5) = 0

            ch_Teki1_1_Sxyt1_1(n5) = 0
            ch_Teki1_1_Sx1_1(n5) = 0
            ch_Teki1_1_Sx1_2(n5) = 0
            ch_Teki1_1_Sy1_1(n5) = 0
            ch_Teki1_1_Sy1_2(n5) = 0

            ch_Teki1_1_BkfCt1_1(n5) = 0
            ch_Teki1_1_BkfCnt1_1(n5) = 0

        Next

        '敵キャラ支援----------------------------------------------------------------------

        'E-K 初期化-
        '↓-----------------------------------
        '↓-----------------------------------
        '╋E_K_Val0_1_0
        For n3 As Integer = 0 To 19
            For n4 As Integer = 0 To ch_Teki1_1_E_K_Val0_1_0_MAX
                ' These entries are parked at -5550 like the player shots, whereas the E_Val pools
                ' below reset their coordinates to 0.
                ch_Teki1_1_E_K_Val0_1_0_x(n3, n4) = -5550
                ch_Teki1_1_E_K_Val0_1_0_y(n3, n4) = -5550
                ch_Teki1_1_E_K_Val0_1_0_dx(n3, n4) = 0
                ch_Teki1_1_E_K_Val0_1_0_dy(n3, n4) = 0
                ch_Teki1_1_E_K_Val0_1_0_dr(n3, n4) = 0
                ch_Teki1_1_E_K_Val0_1_0_drt(n3, n4) = 0
                ch_Teki1_1_E_K_Val0_1_0_active(n3, n4) = 0
            Next n4
            ' Each row's count is cleared after its entries so the count never points into
            ' uncleared data.
            ch_Teki1_1_E_K_Val0_1_0_cnt(n3) = 0
        Next
        '初期化・'-

        '╋E_Val0_1_0
        For n3 As Integer = 0 To ch_Teki1_1_MAX
            For n4 As Integer = 0 To ch_Teki1_1_E_Val0_1_0_MAX
                ' Coordinates here reset to 0, not to a negative sentinel, so a cleared entry sits
                ' at the origin and only its active flag marks it unused.
                ch_Teki1_1_E_Val0_1_0_x(n3, n4) = 0
                ch_Teki1_1_E_Val0_1_0_y(n3, n4) = 0
                ch_Teki1_1_E_Val0_1_0_dx(n3, n4) = 0
                ch_Teki1_1_E_Val0_1_0_dy(n3, n4) = 0
                ch_Teki1_1_E_Val0_1_0_dr(n3, n4) = 0
                ch_Teki1_1_E_Val0_1_0_drt(n3, n4) = 0
                ch_Teki1_1_E_Val0_1_0_active(n3, n4) = 0
            Next n4
            ch_Teki1_1_E_Val0_1_0_cnt(n3) = 0
        Next
        '↑E_Val0_1_0----------------------------------------------
        '↑E_Val1_1_0----------------------------------------------

        '╋E_Val1_1_0
        For n3 As Integer = 0 To ch_Teki1_1_MAX
            For n4 As Integer = 0 To ch_Teki1_1_E_Val1_1_0_MAX
                ch_Teki1_1_E_Val1_1_0_x(n3, n4) = 0
                ch_Teki1_1_E_Val1_1_0_y(n3, n4) = 0
                ch_Teki1_1_E_Val1_1_0_dx(n3, n4) = 0
                ch_Teki1_1_E_Val1_1_0_dy(n3, n4) = 0
                ch_Teki1_1_E_Val1_1_0_dr(n3, n4) = 0
                ch_Teki1_1_E_Val1_1_0_drt(n3, n4) = 0
                ch_Teki1_1_E_Val1_1_0_active(n3, n4) = 0
            Next n4
            ch_Teki1_1_E_Val1_1_0_cnt(n3) = 0
        Next


        '↑E_Val1_1_0----------------------------------------------
        '↑E_Val1_6_1_0~4----------------------------------------------
        '╋E_Val1_6_1_0~4

        For n3 As Integer = 0 To ch_Teki1_1_MAX
            ' All ten 1_6 tables cleared in this loop share the inner bound E_Val1_6_1_0_MAX, so
            ' each must be declared at least that large in its second dimension.
            For n4 As Integer = 0 To ch_Teki1_1_E_Val1_6_1_0_MAX
                '------------------------------
                'Md1_1 0~4
                ch_Teki1_1_E_Val1_6_1_0_x(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_0_y(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_0_dx(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_0_dy(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_0_dr(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_0_drt(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_0_active(n3, n4) = 0
                '-------------------------------
                'Md1_1 0~4
                ch_Teki1_1_E_Val1_6_1_1_x(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_1_y(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_1_dx(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_1_dy(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_1_dr(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_1_drt(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_1_active(n3, n4) = 0
                '-------------------------------
                'Md1_1 0~4
                ch_Teki1_1_E_Val1_6_1_2_x(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_2_y(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_2_dx(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_2_dy(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_2_dr(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_2_drt(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_2_active(n3, n4) = 0
                '-------------------------------
                'Md1_1 0~4
                ch_Teki1_1_E_Val1_6_1_3_x(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_3_y(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_3_dx(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_3_dy(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_3_dr(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_3_drt(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_3_active(n3, n4) = 0
                '-------------------------------
                'Md1_1 0~4
                ch_Teki1_1_E_Val1_6_1_4_x(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_4_y(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_4_dx(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_4_dy(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_4_dr(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_4_drt(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_1_4_active(n3, n4) = 0

                '=====================================================
                'ch_Teki1_1_E_Val1_6_2_0~4
                '-------------------------------
                'Md1_2 0~4
                ch_Teki1_1_E_Val1_6_2_0_x(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_0_y(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_0_dx(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_0_dy(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_0_dr(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_0_drt(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_0_active(n3, n4) = 0
                '-------------------------------
                'Md1_2 0~4
                ch_Teki1_1_E_Val1_6_2_1_x(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_1_y(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_1_dx(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_1_dy(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_1_dr(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_1_drt(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_1_active(n3, n4) = 0
                '-------------------------------
                ch_Teki1_1_E_Val1_6_2_2_x(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_2_y(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_2_dx(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_2_dy(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_2_dr(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_2_drt(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_2_active(n3, n4) = 0
                '-------------------------------
                'Md1_3_2_4_Val0
                ch_Teki1_1_E_Val1_6_2_3_x(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_3_y(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_3_dx(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_3_dy(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_3_dr(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_3_drt(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_3_active(n3, n4) = 0
                '-------------------------------
                'Md1_3_2_4_Val0
                ch_Teki1_1_E_Val1_6_2_4_x(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_4_y(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_4_dx(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_4_dy(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_4_dr(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_4_drt(n3, n4) = 0
                ch_Teki1_1_E_Val1_6_2_4_active(n3, n4) = 0
                '--------------------------------------------------------
            Next

            '-------------------------------
            'Md1_3_2_4_Val0

            ch_Teki1_1_E_Val1_6_1_0_cnt(n3) = 0
            ch_Teki1_1_E_Val1_6_1_1_cnt(n3) = 0
            ch_Teki1_1_E_Val1_6_1_2_cnt(n3) = 0
            ch_Teki1_1_E_Val1_6_1_3_cnt(n3) = 0
            ch_Teki1_1_E_Val1_6_1_4_cnt(n3) = 0

            ch_Teki1_1_E_Val1_6_2_0_cnt(n3) = 0
            ch_Teki1_1_E_Val1_6_2_1_cnt(n3) = 0
            ch_Teki1_1_E_Val1_6_2_2_cnt(n3) = 0
            ch_Teki1_1_E_Val1_6_2_3_cnt(n3) = 0
            ch_Teki1_1_E_Val1_6_2_4_cnt(n3) = 0
        Next
        '↑E_Val1_6_2_0~4----------------------------------------------
        '↑E_Val1_6_1_0~4----------------------------------------------

        '╋E_Val1_36_1_0_1
        For n3 As Integer = 0 To ch_Teki1_1_MAX
            ' These tables hold 37 slots (their _MAX is 36), but only slots 0 to 6 are cleared here.
            For n4 As Integer = 0 To 6
                ch_Teki1_1_E_Val1_36_1_0_x(n3, n4) = 0
                ch_Teki1_1_E_Val1_36_1_0_y(n3, n4) = 0
                ch_Teki1_1_E_Val1_36_1_0_dx(n3, n4) = 0
                ch_Teki1_1_E_Val1_36_1_0_dy(n3, n4) = 0
                ch_Teki1_1_E_Val1_36_1_0_dr(n3, n4) = 0
                ch_Teki1_1_E_Val1_36_1_0_drt(n3, n4) = 0
                ch_Teki1_1_E_Val1_36_1_0_active(n3, n4) = 0
                '-------------------------------
                ch_Teki1_1_E_Val1_36_1_1_x(n3, n4) = 0
                ch_Teki1_1_E_Val1_36_1_1_y(n3, n4) = 0
                ch_Teki1_1_E_Val1_36_1_1_dx(n3, n4) = 0
                ch_Teki1_1_E_Val1_36_1_1_dy(n3, n4) = 0
                ch_Teki1_1_E_Val1_36_1_1_dr(n3, n4) = 0
                ch_Teki1_1_E_Val1_36_1_1_drt(n3, n4) = 0
                ch_Teki1_1_E_Val1_36_1_1_active(n3, n4) = 0
            Next
            ' Both counts return to 0, so counting for these tables starts again from slot 0.
            ch_Teki1_1_E_Val1_36_1_0_cnt(n3) = 0
            ch_Teki1_1_E_Val1_36_1_1_cnt(n3) = 0

        Next
        '↑E_Val1_36_1_0_1----------------------------------------------

        '╋E_Val1_36_1_1_1_0~1-------------------------------------
        For n3 As Integer = 0 To ch_Teki1_1_MAX
            ' The _1 table shares the _0 table's MAX as its inner bound, so its second dimension
            ' must be at least as large.
            For n4 As Integer = 0 To ch_Teki1_1_E_Val1_36_1_1_1_0_MAX
                ch_Teki1_1_E_Val1_36_1_1_1_0_x(n3, n4) = 0
                ch_Teki1_1_E_Val1_36_1_1_1_0_y(n3, n4) = 0
                ch_Teki1_1_E_Val1_36_1_1_1_0_dx(n3, n4) = 0
                ch_Teki1_1_E_Val1_36_1_1_1_0_dy(n3, n4) = 0
                ch_Teki1_1_E_Val1_36_1_1_1_0_dr(n3, n4) = 0
                ch_Teki1_1_E_Val1_36_1_1_1_0_drt(n3, n4) = 0
                ch_Teki1_1_E_Val1_36_1_1_1_0_active(n3, n4) = 0
                '-------------------------------
                ch_Teki1_1_E_Val1_36_1_1_1_1_x(n3, n4) = 0
                ch_Teki1_1_E_Val1_36_1_1_1_1_y(n3, n4) = 0
                ch_Teki1_1_E_Val1_36_1_1_1_1_dx(n3, n4) = 0
                ch_Teki1_1_E_Val1_36_1_1_1_1_dy(n3, n4) = 0
                ch_Teki1_1_E_Val1_36_1_1_1_1_dr(n3, n4) = 0
                ch_Teki1_1_E_Val1_36_1_1_1_1_drt(n3, n4) = 0
                ch_Teki1_1_E_Val1_36_1_1_1_1_active(n3, n4) = 0
            Next

            ' Counts for both tables are reset together, once per enemy slot.
            ch_Teki1_1_E_Val1_36_1_1_1_0_cnt(n3) = 0
            ch_Teki1_1_E_Val1_36_1_1_1_1_cnt(n3) = 0
        Next
        '↑E_Val1_36_1_1_1_0~7----------------------------------------------
        '↑----------------------------------------------
        '↑E-K 初期化-
        'End On------------------------


        '╋E_Val1_S1_36_1_1_1_0~1-------------------------------------
        For n3 As Integer = 0 To ch_Teki1_1_MAX
            ' The S1 tables follow the same pattern, bounded by the S1_36_1_1_1_0 MAX constant for
            ' both arrays.
            For n4 As Integer = 0 To ch_Teki1_1_E_Val1_S1_36_1_1_1_0_MAX
                ch_Teki1_1_E_Val1_S1_36_1_1_1_0_x(n3, n4) = 0
                ch_Teki1_1_E_Val1_S1_36_1_1_1_0_y(n3, n4) = 0
                ch_Teki1_1_E_Val1_S1_36_1_1_1_0_dx(n3, n4) = 0
                ch_Teki1_1_E_Val1_S1_36_1_1_1_0_dy(n3, n4) = 0
                ch_Teki1_1_E_Val1_S1_36_1_1_1_0_dr(n3, n4) = 0
                ch_Teki1_1_E_Val1_S1_36_1_1_1_0_drt(n3, n4) = 0
                ch_Teki1_1_E_Val1_S1_36_1_1_1_0_active(n3, n4) = 0
                '-------------------------------
                ch_Teki1_1_E_Val1_S1_36_1_1_1_1_x(n3, n4) = 0
                ch_Teki1_1_E_Val1_S1_36_1_1_1_1_y(n3, n4) = 0
                ch_Teki1_1_E_Val1_S1_36_1_1_1_1_dx(n3, n4) = 0
                ch_Teki1_1_E_Val1_S1_36_1_1_1_1_dy(n3, n4) = 0
                ch_Teki1_1_E_Val1_S1_36_1_1_1_1_dr(n3, n4) = 0
                ch_Teki1_1_E_Val1_S1_36_1_1_1_1_drt(n3, n4) = 0
                ch_Teki1_1_E_Val1_S1_36_1_1_1_1_active(n3, n4) = 0
            Next
            ch_Teki1_1_E_Val1_S1_36_1_1_1_0_cnt(n3) = 0
            ch_Teki1_1_E_Val1_S1_36_1_1_1_1_cnt(n3) = 0
        Next

        '↑E_Val1_36_1_1_1_0~7----------------------------------------------

        '╋E_Val1_36_1_1_1_0~1-------------------------------------
        For n3 As Integer = 0 To ch_Teki1_1_MAX
            ' The 36r tables likewise use one MAX constant for both their _0 and _1 arrays.
            For n4 As Integer = 0 To ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_MAX
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_x(n3, n4) = 0
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_y(n3, n4) = 0
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_dx(n3, n4) = 0
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_dy(n3, n4) = 0
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_dr(n3, n4) = 0
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_drt(n3, n4) = 0
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_active(n3, n4) = 0
                '-------------------------------
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_x(n3, n4) = 0
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_y(n3, n4) = 0
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_dx(n3, n4) = 0
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_dy(n3, n4) = 0
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_dr(n3, n4) = 0
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_drt(n3, n4) = 0
                ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_active(n3, n4) = 0
            Next
            ' Both 36r counts are zeroed per enemy slot once that slot's entries are cleared.
            ch_Teki1_1_E_Val1_S1_36r_1_1_1_0_cnt(n3) = 0
            ch_Teki1_1_E_Val1_S1_36r_1_1_1_1_cnt(n3) = 0
        Next
        '↑E_Val1_36_1_1_1_0~7----------------------------------------------

        '╋Val36
        For n3 As Integer = 0 To ch_Teki1_1_MAX
            ' The inner bound is a fixed 36, so all nine Val36 tables need at least 37 entries per
            ' enemy slot.
            For n4 As Integer = 0 To 36
                ' Unlike the E_Val pools, Val36 entries return to the (-2550, -3550) sentinel, and
                ' these tables have no dr or drt fields to reset.
                ch_Teki1_1_Val36_1_1_1_x(n3, n4) = -2550
                ch_Teki1_1_Val36_1_1_1_y(n3, n4) = -3550
                ch_Teki1_1_Val36_1_1_1_dx(n3, n4) = 0
                ch_Teki1_1_Val36_1_1_1_dy(n3, n4) = 0
                ch_Teki1_1_Val36_1_1_1_active(n3, n4) = 0
                '-------------------------------
                ch_Teki1_1_Val36_1_1_2_x(n3, n4) = -2550
                ch_Teki1_1_Val36_1_1_2_y(n3, n4) = -3550
                ch_Teki1_1_Val36_1_1_2_dx(n3, n4) = 0
                ch_Teki1_1_Val36_1_1_2_dy(n3, n4) = 0
                ch_Teki1_1_Val36_1_1_2_active(n3, n4) = 0
                '-------------------------------
                ch_Teki1_1_Val36_1_1_3_x(n3, n4) = -2550
                ch_Teki1_1_Val36_1_1_3_y(n3, n4) = -3550
                ch_Teki1_1_Val36_1_1_3_dx(n3, n4) = 0
                ch_Teki1_1_Val36_1_1_3_dy(n3, n4) = 0
                ch_Teki1_1_Val36_1_1_3_active(n3, n4) = 0
                '-------------------------------
                ch_Teki1_1_Val36_1_1_4_x(n3, n4) = -2550
                ch_Teki1_1_Val36_1_1_4_y(n3, n4) = -3550
                ch_Teki1_1_Val36_1_1_4_dx(n3, n4) = 0
                ch_Teki1_1_Val36_1_1_4_dy(n3, n4) = 0
                ch_Teki1_1_Val36_1_1_4_active(n3, n4) = 0
                '-------------------------------
                ch_Teki1_1_Val36_1_2_1_x(n3, n4) = -2550
                ch_Teki1_1_Val36_1_2_1_y(n3, n4) = -3550
                ch_Teki1_1_Val36_1_2_1_dx(n3, n4) = 0
                ch_Teki1_1_Val36_1_2_1_dy(n3, n4) = 0
                ch_Teki1_1_Val36_1_2_1_active(n3, n4) = 0
                '-------------------------------
                ch_Teki1_1_Val36_1_2_2_x(n3, n4) = -2550
                ch_Teki1_1_Val36_1_2_2_y(n3, n4) = -3550
                ch_Teki1_1_Val36_1_2_2_dx(n3, n4) = 0
                ch_Teki1_1_Val36_1_2_2_dy(n3, n4) = 0
                ch_Teki1_1_Val36_1_2_2_active(n3, n4) = 0
                '-------------------------------
                ch_Teki1_1_Val36_1_2_3_x(n3, n4) = -2550
                ch_Teki1_1_Val36_1_2_3_y(n3, n4) = -3550
                ch_Teki1_1_Val36_1_2_3_dx(n3, n4) = 0
                ch_Teki1_1_Val36_1_2_3_dy(n3, n4) = 0
                ch_Teki1_1_Val36_1_2_3_active(n3, n4) = 0
                '-------------------------------
                ch_Teki1_1_Val36_1_2_4_x(n3, n4) = -2550
                ch_Teki1_1_Val36_1_2_4_y(n3, n4) = -3550
                ch_Teki1_1_Val36_1_2_4_dx(n3, n4) = 0
                ch_Teki1_1_Val36_1_2_4_dy(n3, n4) = 0
                ch_Teki1_1_Val36_1_2_4_active(n3, n4) = 0


                ' The Val36e table is cleared in the same loop and with the same sentinel pair as
                ' the eight Val36 tables above it.
                ch_Teki1_1_Val36e_1_1_x(n3, n4) = -2550
                ch_Teki1_1_Val36e_1_1_y(n3, n4) = -3550
                ch_Teki1_1_Val36e_1_1_dx(n3, n4) = 0
                ch_Teki1_1_Val36e_1_1_dy(n3, n4) = 0
                ch_Teki1_1_Val36e_1_1_active(n3, n4) = 0
            Next

            ' All nine Val36 counts are reset per enemy slot, after that slot's entries have been
            ' parked.
            ch_Teki1_1_Val36_1_1_1_cnt(n3) = 0
            ch_Teki1_1_Val36_1_1_2_cnt(n3) = 0
            ch_Teki1_1_Val36_1_1_3_cnt(n3) = 0
            ch_Teki1_1_Val36_1_1_4_cnt(n3) = 0

            ch_Teki1_1_Val36_1_2_1_cnt(n3) = 0
            ch_Teki1_1_Val36_1_2_2_cnt(n3) = 0
            ch_Teki1_1_Val36_1_2_3_cnt(n3) = 0
            ch_Teki1_1_Val36_1_2_4_cnt(n3) = 0

            ch_Teki1_1_Val36e_1_1_cnt(n3) = 0

        Next
        ' These seven calls run only after every array above has been reset, so their own set-up
        ' begins from the state this routine leaves behind.
        InitTeki1_1_M_Val1_1_0()
        InitTeki1_1_M_Val1_1_1()
        InitTeki1_1_E51_B_Laser1_1()
        InitTeki1_1_E52_B_Laser1_1()
        InitTeki1_1_E53_B_Laser1_1()
        InitTeki1_1_E54_B_Laser1_1()
        InitTeki1_1_E55_B_Laser1_1()
        Exit Sub

    End Sub
    'End On------------------------

End Class
