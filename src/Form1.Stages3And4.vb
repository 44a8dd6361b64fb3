' Two timeline scripts place enemies into numbered slots of the ch_Teki1_1_* arrays by comparing
' m_GameTime with fixed tick values. Every event is an exact-equality test, so it fires once only
' if the routine is called on every tick and the counter passes through that exact value.
' Put_Game_No1_3 covers ticks 4001 to 5640. Put_Game_No1_4 covers ticks 6001 to 7640 and repeats
' the same pattern 2000 ticks later, with a few different slot numbers. Slots are reused within a
' stage, and Init_Teki1_1_E_Val0_1_0 is called at fixed points between waves. Two slots are also
' moved by hand over a tick window after they are placed.
Option Strict Off
Option Explicit On
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

#Region "Put_Game_No1_*"

    ''' <summary>
    ''' The tests are independent, so their order in the source does not decide timing (the 5295
    ''' line sits after the 5340 lines). Only events that share a tick run in source order.
    ''' </summary>
    Private Sub Put_Game_No1_3()
        ' InitData1_1 runs on the first scripted tick, and m_Back_No is set to 3 one tick later.
        ' No enemies are placed until tick 4160.
        If m_GameTime = 4001 Then InitData1_1()
        If m_GameTime = 4002 Then m_Back_No = 3
        ' Each x position is CInt((B270 - 30) / 2) plus a fixed offset, so paired spawns sit
        ' symmetrically around that value. When B270 - 30 is odd, the division leaves .5, and CInt
        ' rounds it to the nearest even integer. All queue entries start at y = -550 with final
        ' arguments 0 and 4.
        If m_GameTime = 4160 Then PutTeki1_1p(38, CInt((B270 - 30) / 2), -550, 0, 4)
        If m_GameTime = 4200 Then PutTeki1_1p(39, CInt((B270 - 30) / 2 - 80), -550, 0, 4)
        If m_GameTime = 4200 Then PutTeki1_1p(40, CInt((B270 - 30) / 2 + 80), -550, 0, 4)
        If m_GameTime = 4250 Then PutTeki1_1p(20, CInt((B270 - 30) / 2), -550, 0, 4)
        If m_GameTime = 4260 Then PutTeki1_1p(21, CInt((B270 - 30) / 2 - 60), -550, 0, 4)
        If m_GameTime = 4270 Then PutTeki1_1p(22, CInt((B270 - 30) / 2 + 60), -550, 0, 4)
        ' Slot pairs 0/1 through 14/15 are placed two at a time at offsets -70 and +70. The gap
        ' between pairs is 30 ticks, except for a 60-tick gap between 4390 and 4450.
        If m_GameTime = 4300 Then PutTeki1_1p(0, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(1, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 4330 Then PutTeki1_1p(2, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(3, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 4360 Then PutTeki1_1p(4, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(5, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 4390 Then PutTeki1_1p(6, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(7, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 4450 Then PutTeki1_1p(8, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(9, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 4480 Then PutTeki1_1p(10, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(11, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 4510 Then PutTeki1_1p(12, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(13, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 4540 Then PutTeki1_1p(14, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(15, CInt((B270 - 30) / 2 + 70), -550, 0, 4)

        ' Slots 20 to 22 were already used at tick 4250 and are placed again here. The
        ' colon-separated statements run left to right, so Init_Teki1_1_E_Val0_1_0 completes
        ' before slot 20 is placed on the same tick.
        If m_GameTime = 4580 Then Init_Teki1_1_E_Val0_1_0() : PutTeki1_1p(20, CInt((B270 - 30) / 2), -550, 0, 4)
        If m_GameTime = 4590 Then PutTeki1_1p(21, CInt((B270 - 30) / 2 - 60), -550, 0, 4)
        If m_GameTime = 4600 Then PutTeki1_1p(22, CInt((B270 - 30) / 2 + 60), -550, 0, 4)
        If m_GameTime = 4650 Then PutTeki1_1p(23, CInt((B270 - 30) / 2 - 70), -550, 0, 4)
        If m_GameTime = 4660 Then PutTeki1_1p(24, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 4670 Then PutTeki1_1p(25, CInt((B270 - 30) / 2), -550, 0, 4)
        If m_GameTime = 4720 Then PutTeki1_1p(26, CInt((B270 - 30) / 2 - 80), -550, 0, 4) : PutTeki1_1p(27, CInt((B270 - 30) / 2 + 80), -550, 0, 4)
        If m_GameTime = 4740 Then PutTeki1_1p(28, CInt((B270 - 30) / 2), -550, 0, 4)
        If m_GameTime = 4770 Then PutTeki1_1p(38, CInt((B270 - 30) / 2), -550, 0, 4)
        If m_GameTime = 4800 Then PutTeki1_1p(39, CInt((B270 - 30) / 2 - 80), -550, 0, 4) : PutTeki1_1p(40, CInt((B270 - 30) / 2 + 80), -550, 0, 4)
        If m_GameTime = 4840 Then PutTeki1_1p(29, CInt((B270 - 30) / 2), -550, 0, 4)
        If m_GameTime = 4900 Then PutTeki1_1p(0, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(1, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 4930 Then PutTeki1_1p(2, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(3, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 4960 Then PutTeki1_1p(4, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(5, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 4990 Then PutTeki1_1p(6, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(7, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 5050 Then PutTeki1_1p(8, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(9, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 5080 Then PutTeki1_1p(10, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(11, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 5110 Then PutTeki1_1p(12, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(13, CInt((B270 - 30) / 2 + 70), -550, 0, 4)

        ' Init_Teki1_1_E_Val0_1_0 is called again, this time ahead of the last pair, 14/15, of the
        ' second wave.
        If m_GameTime = 5140 Then Init_Teki1_1_E_Val0_1_0() : PutTeki1_1p(14, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(15, CInt((B270 - 30) / 2 + 70), -550, 0, 4)

        ' Slots 30 and 31 are the only entries not placed at y = -550. Their y is derived from
        ' B480, their x offsets are -220 and +220, and their last two arguments are ±4 and 0
        ' rather than 0 and 4.
        If m_GameTime = 5340 Then PutTeki1_1p(30, CInt((B270 - 30) / 2 - 220), CInt((B480 - 30) / 2 - 140), 4, 0)
        ' The window runs 30 ticks after placement, from 5370 to 5570 inclusive, which is 201
        ' ticks. Over that span Py rises by 201 × 1.52 = 305.52, and Px can change by up to 201 ×
        ' 4 = 804.
        If m_GameTime >= 5370 And m_GameTime <= 5570 Then
            ' Px moves only while ch_Teki1_1_BonBon for this slot is 0. With any other value, the
            ' subtraction of 0 leaves x where it is.
            If ch_Teki1_1_BonBon(30) = 0 Then ch_Teki1_1_Px(30) -= 4 Else ch_Teki1_1_Px(30) -= 0
            ' Py is incremented on every tick of the window, whatever the BonBon value is.
            ch_Teki1_1_Py(30) += 1.52
        End If
        ' Slot 31 mirrors slot 30: it starts at +220 and, in the window below, its Px grows by 4
        ' per tick instead of shrinking.
        If m_GameTime = 5340 Then PutTeki1_1p(31, CInt((B270 - 30) / 2 + 220), CInt((B480 - 30) / 2 - 140), -4, 0)
        If m_GameTime >= 5370 And m_GameTime <= 5570 Then
            If ch_Teki1_1_BonBon(31) = 0 Then ch_Teki1_1_Px(31) += 4 Else ch_Teki1_1_Px(31) -= 0
            ch_Teki1_1_Py(31) += 1.52
        End If

        ' These placements overlap the moving pair's timeline. Slot 29 enters 45 ticks before
        ' slots 30 and 31 appear, and slots 20 and 21 are placed again at offsets -100 and +100.
        If m_GameTime = 5295 Then PutTeki1_1p(29, CInt((B270 - 30) / 2), -550, 0, 4)
        If m_GameTime = 5330 Then PutTeki1_1p(23, CInt((B270 - 30) / 2 - 50), -550, 0, 4)
        If m_GameTime = 5330 Then PutTeki1_1p(24, CInt((B270 - 30) / 2 + 50), -550, 0, 4)
        If m_GameTime = 5360 Then PutTeki1_1p(20, CInt((B270 - 30) / 2 - 100), -550, 0, 4)
        If m_GameTime = 5360 Then PutTeki1_1p(21, CInt((B270 - 30) / 2 + 100), -550, 0, 4)

        ' Slot 49 is placed at tick 5440 and slot 53 at tick 5640, the last event of this stage.
        ' Stage 4 places slots 47, 48, 50 and 54 in their place.
        If m_GameTime = 5440 Then PutTeki1_1p(49, CInt((B270 - 30) / 2 - 20), -550, 0, 4)
        If m_GameTime = 5640 Then PutTeki1_1p(53, CInt((B270 - 30) / 2), -550, 0, 4)

    End Sub
    ''' <summary>
    ''' Every tick value here is the stage 3 value plus 2000, so a timing change made in one stage
    ''' has to be copied to the other to keep them aligned.
    ''' </summary>
    Private Sub Put_Game_No1_4()
        ' Initialisation and background selection fall on consecutive ticks, as in stage 3, with
        ' m_Back_No set to 4.
        If m_GameTime = 6001 Then InitData1_1()
        If m_GameTime = 6002 Then m_Back_No = 4
        ' Slots 41 to 43 take the place of stage 3's slots 38 to 40. The positions and the
        ' two-wave layout are otherwise unchanged.
        If m_GameTime = 6160 Then PutTeki1_1p(41, CInt((B270 - 30) / 2), -550, 0, 4)
        If m_GameTime = 6200 Then PutTeki1_1p(42, CInt((B270 - 30) / 2 - 80), -550, 0, 4)
        If m_GameTime = 6200 Then PutTeki1_1p(43, CInt((B270 - 30) / 2 + 80), -550, 0, 4)
        If m_GameTime = 6250 Then PutTeki1_1p(20, CInt((B270 - 30) / 2), -550, 0, 4)
        If m_GameTime = 6260 Then PutTeki1_1p(21, CInt((B270 - 30) / 2 - 60), -550, 0, 4)
        If m_GameTime = 6270 Then PutTeki1_1p(22, CInt((B270 - 30) / 2 + 60), -550, 0, 4)
        If m_GameTime = 6300 Then PutTeki1_1p(0, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(1, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 6330 Then PutTeki1_1p(2, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(3, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 6360 Then PutTeki1_1p(4, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(5, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 6390 Then PutTeki1_1p(6, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(7, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 6450 Then PutTeki1_1p(8, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(9, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 6480 Then PutTeki1_1p(10, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(11, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 6510 Then PutTeki1_1p(12, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(13, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 6540 Then PutTeki1_1p(14, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(15, CInt((B270 - 30) / 2 + 70), -550, 0, 4)

        If m_GameTime = 6580 Then Init_Teki1_1_E_Val0_1_0() : PutTeki1_1p(20, CInt((B270 - 30) / 2), -550, 0, 4)
        If m_GameTime = 6590 Then PutTeki1_1p(21, CInt((B270 - 30) / 2 - 60), -550, 0, 4)
        If m_GameTime = 6600 Then PutTeki1_1p(22, CInt((B270 - 30) / 2 + 60), -550, 0, 4)
        If m_GameTime = 6650 Then PutTeki1_1p(23, CInt((B270 - 30) / 2 - 70), -550, 0, 4)
        If m_GameTime = 6660 Then PutTeki1_1p(24, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 6670 Then PutTeki1_1p(25, CInt((B270 - 30) / 2), -550, 0, 4)
        If m_GameTime = 6720 Then PutTeki1_1p(26, CInt((B270 - 30) / 2 - 80), -550, 0, 4) : PutTeki1_1p(27, CInt((B270 - 30) / 2 + 80), -550, 0, 4)
        If m_GameTime = 6740 Then PutTeki1_1p(28, CInt((B270 - 30) / 2), -550, 0, 4)
        If m_GameTime = 6770 Then PutTeki1_1p(41, CInt((B270 - 30) / 2), -550, 0, 4)
        If m_GameTime = 6800 Then PutTeki1_1p(42, CInt((B270 - 30) / 2 - 80), -550, 0, 4) : PutTeki1_1p(43, CInt((B270 - 30) / 2 + 80), -550, 0, 4)
        If m_GameTime = 6840 Then PutTeki1_1p(29, CInt((B270 - 30) / 2), -550, 0, 4)
        If m_GameTime = 6900 Then PutTeki1_1p(0, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(1, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 6930 Then PutTeki1_1p(2, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(3, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 6960 Then PutTeki1_1p(4, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(5, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 6990 Then PutTeki1_1p(6, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(7, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 7050 Then PutTeki1_1p(8, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(9, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 7080 Then PutTeki1_1p(10, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(11, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        If m_GameTime = 7110 Then PutTeki1_1p(12, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(13, CInt((B270 - 30) / 2 + 70), -550, 0, 4)
        ' The reset is on the same tick and in the same order as stage 3's tick 5140:
        ' Init_Teki1_1_E_Val0_1_0 runs first, then the 14/15 pair is placed.
        If m_GameTime = 7140 Then Init_Teki1_1_E_Val0_1_0() : PutTeki1_1p(14, CInt((B270 - 30) / 2 - 70), -550, 0, 4) : PutTeki1_1p(15, CInt((B270 - 30) / 2 + 70), -550, 0, 4)

        ' Slot 30 is placed with the same arguments as in stage 3.
        If m_GameTime = 7340 Then PutTeki1_1p(30, CInt((B270 - 30) / 2 - 220), CInt((B480 - 30) / 2 - 140), 4, 0)
        ' The window is again 7370 to 7570 inclusive, 201 ticks. Movement depends on
        ' ch_Teki1_1_BonBon in the same way.
        If m_GameTime >= 7370 And m_GameTime <= 7570 Then
            If ch_Teki1_1_BonBon(30) = 0 Then ch_Teki1_1_Px(30) -= 4 Else ch_Teki1_1_Px(30) -= 0
            ch_Teki1_1_Py(30) += 1.52
        End If
        If m_GameTime = 7340 Then PutTeki1_1p(31, CInt((B270 - 30) / 2 + 220), CInt((B480 - 30) / 2 - 140), -4, 0)
        If m_GameTime >= 7370 And m_GameTime <= 7570 Then
            If ch_Teki1_1_BonBon(31) = 0 Then ch_Teki1_1_Px(31) += 4 Else ch_Teki1_1_Px(31) -= 0
            ch_Teki1_1_Py(31) += 1.52
        End If

        ' Slot 29 follows at 7295, slots 23/24 at 7330 (±50) and slots 20/21 at 7360 (±100),
        ' matching stage 3's 5295 to 5360 sequence.
        If m_GameTime = 7295 Then PutTeki1_1p(29, CInt((B270 - 30) / 2), -550, 0, 4)
        If m_GameTime = 7330 Then PutTeki1_1p(23, CInt((B270 - 30) / 2 - 50), -550, 0, 4)
        If m_GameTime = 7330 Then PutTeki1_1p(24, CInt((B270 - 30) / 2 + 50), -550, 0, 4)
        If m_GameTime = 7360 Then PutTeki1_1p(20, CInt((B270 - 30) / 2 - 100), -550, 0, 4)
        If m_GameTime = 7360 Then PutTeki1_1p(21, CInt((B270 - 30) / 2 + 100), -550, 0, 4)

        ' Slots 47 and 48 are placed together at offsets -130 and +130, wider than any other pair
        ' in either stage.
        If m_GameTime = 7410 Then PutTeki1_1p(47, CInt((B270 - 30) / 2 - 130), -550, 0, 4)
        If m_GameTime = 7410 Then PutTeki1_1p(48, CInt((B270 - 30) / 2 + 130), -550, 0, 4)
        If m_GameTime = 7500 Then PutTeki1_1p(50, CInt((B270 - 30) / 2 + 20), -550, 0, 4)
        ' Slot 54 is placed at tick 7640, the final event of this stage. After that tick, calls to
        ' this routine have no effect.
        If m_GameTime = 7640 Then PutTeki1_1p(54, CInt((B270 - 30) / 2), -550, 0, 4)

    End Sub
#End Region

End Class
