' Runs the player ship's per-frame logic inside the form: its timed entry and clamped movement, an
' automatic stream of straight shots, homing lasers aimed one per enemy, lock-on markers over
' enemies, and the reset of score item slots. Most state lives in form-level arrays indexed by
' enemy number from 0 to ch_Teki1_1_MAX, so a laser, lock or item row belongs to the enemy with
' the same index. Hits are only recorded as flags (ch_Teki1_1_BonBon, the barrier bonbon arrays
' and ch_Jiki1_1_Shot1_1_Stb); this code sets them but does not act on them. Freed shots, laser
' segments, locks and items are parked at large off-screen coordinates. The shot hit tests never
' read the active flag, so that parking is what keeps a free shot from hitting anything.
' MoveJiki1_1Shot1_1 launches shots through PutJiki1_1Shot1_1, which fills a slot only when it is
' free.
Partial Public Class Form1
    Inherits Form

    '自機メインキャラの設定

    '自機メインキャラショットの設定

    '敵メインキャラの設定

    '敵メインバリオンの設定

    '得点アイテムの設定

    'メインキャラの動き

    Private Sub MoveJiki1_1()

        ' Movement, clamping and the blink counter below all run only while the ship is active; an
        ' inactive ship keeps its parked position and counters untouched.
        If (ch_Jiki1_1_Active = 1) Then

            ' A hit (BonBon) plays the explosion for 20 ticks, then the ship goes out until
            ' InitData1_1 brings it back at the next stage. Out, it is parked above the field, as
            ' MoveTeki1_1 parks an enemy, where no pickup meets it and a shot put there is freed
            ' at once; the Return skips the clamp below, which would pull it back to y = 240.
            If ch_Jiki1_1_BonBon = 1 Then
                ch_Jiki1_1_BonBon_Cnt = ch_Jiki1_1_BonBon_Cnt + 1
                If ch_Jiki1_1_BonBon_Cnt >= 20 Then
                    ch_Jiki1_1_Active = 0
                    ch_Jiki1_1_Py = -1050 - 1500
                    Return
                End If
            End If

            ' At ticks 200, 2000, 4000, 6000 and 8000 the ship is centred horizontally, since
            ' (B270 - 50) / 2 centres a box 50 wide, and set to B480 + 200. The bottom clamp below
            ' pulls it back to B480 - 50 in this same call, so it appears on the bottom edge.
            If m_GameTime = 200 Then
                ch_Jiki1_1_Px = (B270 - 50) / 2
                ch_Jiki1_1_Py = B480 + 200

            End If

            ' For the next 20 ticks a Dy of -5 lifts the ship 100 pixels. Starting from B480 - 50
            ' it settles at B480 - 150 at tick 221, unless the limit of 240 stops it first, and
            ' tick 221 then zeroes Dy. The same three-step entry repeats every 2000 ticks up to
            ' 8000.
            If m_GameTime >= 201 And m_GameTime <= 220 Then
                ch_Jiki1_1_Dy = -5

            End If

            If m_GameTime = 221 Then
                ch_Jiki1_1_Dy = 0

            End If

            If m_GameTime = 2000 Then
                ch_Jiki1_1_Px = (B270 - 50) / 2
                ch_Jiki1_1_Py = B480 + 200

            End If

            If m_GameTime >= 2001 And m_GameTime <= 2020 Then
                ch_Jiki1_1_Dy = -5

            End If

            If m_GameTime = 2021 Then
                ch_Jiki1_1_Dy = 0

            End If

            If m_GameTime = 4000 Then
                ch_Jiki1_1_Px = (B270 - 50) / 2
                ch_Jiki1_1_Py = B480 + 200

            End If

            If m_GameTime >= 4001 And m_GameTime <= 4020 Then
                ch_Jiki1_1_Dy = -5
            End If

            If m_GameTime = 4021 Then
                ch_Jiki1_1_Dy = 0
            End If

            If m_GameTime = 6000 Then
                ch_Jiki1_1_Px = (B270 - 50) / 2
                ch_Jiki1_1_Py = B480 + 200

            End If

            If m_GameTime >= 6001 And m_GameTime <= 6020 Then
                ch_Jiki1_1_Dy = -5

            End If

            If m_GameTime = 6021 Then
                ch_Jiki1_1_Dy = 0

            End If

            If m_GameTime = 8000 Then
                ch_Jiki1_1_Px = (B270 - 50) / 2
                ch_Jiki1_1_Py = B480 + 200

            End If

            If m_GameTime >= 8001 And m_GameTime <= 8020 Then
                ch_Jiki1_1_Dy = -5

            End If

            If m_GameTime = 8021 Then
                ch_Jiki1_1_Dy = 0

            End If

            ' Dx is never set in this routine, so its value is used as it stands. The clamps that
            ' follow keep Px within 0 to B270 - 50 and Py within 240 to B480 - 50 whatever the
            ' velocity.
            ch_Jiki1_1_Px = ch_Jiki1_1_Px + ch_Jiki1_1_Dx
            ch_Jiki1_1_Py = ch_Jiki1_1_Py + ch_Jiki1_1_Dy

            If ch_Jiki1_1_Px <= 0 Then
                ch_Jiki1_1_Px = 0

            End If

            If ch_Jiki1_1_Px >= B270 - 50 Then
                ch_Jiki1_1_Px = B270 - 50

            End If

            ' The vertical range stops at 240 rather than 0, which keeps the ship out of the upper
            ' band of the field.
            If ch_Jiki1_1_Py <= 240 Then
                ch_Jiki1_1_Py = 240

            End If

            If ch_Jiki1_1_Py >= B480 - 50 Then
                ch_Jiki1_1_Py = B480 - 50

            End If

            ' BkfCt1_1 runs 1 to 20 and then wraps to 0. For its values 1 to 10 BkfCnt1_1 rises by
            ' one, and for 11 to 20 it falls by one, so every 20 ticks BkfCnt1_1 traces a triangle
            ' of height 10 and ends where it began. The wrap comes after the count of 20 has taken
            ' its decrement, so no step is lost. A negative BkfCt1_1 never advances.
            If ch_Jiki1_1_BkfCt1_1 >= 0 And ch_Jiki1_1_BkfCt1_1 <= 20 Then
                ch_Jiki1_1_BkfCt1_1 = ch_Jiki1_1_BkfCt1_1 + 1

            End If

            If ch_Jiki1_1_BkfCt1_1 >= 1 And ch_Jiki1_1_BkfCt1_1 <= 10 Then
                ch_Jiki1_1_BkfCnt1_1 = ch_Jiki1_1_BkfCnt1_1 + 1

            End If

            If ch_Jiki1_1_BkfCt1_1 >= 11 And ch_Jiki1_1_BkfCt1_1 <= 20 Then
                ch_Jiki1_1_BkfCnt1_1 = ch_Jiki1_1_BkfCnt1_1 - 1

            End If

            If ch_Jiki1_1_BkfCt1_1 >= 20 Then
                ch_Jiki1_1_BkfCt1_1 = 0

            End If

        End If

    End Sub

    '自機メインキャラショットの動き

    Private Sub PutJiki1_1Shot1_1(ByVal m_Suu As Integer)

        ' A slot still in flight is left alone, so asking for a busy slot launches nothing that
        ' frame.
        If ch_Jiki1_1_Shot1_1_Active(m_Suu) = 0 Then
            ' A new shot starts 10 pixels right of and 30 above the ship position, with Stf set to
            ' 1 on every launch.
            ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Px + 10
            ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Py - 30

            ch_Jiki1_1_Shot1_1_Stf(m_Suu) = 1

            ch_Jiki1_1_Shot1_1_Active(m_Suu) = 1

        End If

        Return

    End Sub

    Private Sub MoveJiki1_1Shot1_1()

        ' While Py_Ft is 1, Py_St steps once per frame and fills shot slot k when it equals 2k,
        ' which is one slot every second frame. After slot 18 at count 36 it wraps to 0. When
        ' Py_Ft is not 1 no new shot starts, but existing shots still move and are tested below.
        If ch_Jiki1_1_Shot1_1_Py_Ft = 1 Then
            ch_Jiki1_1_Shot1_1_Py_St = ch_Jiki1_1_Shot1_1_Py_St + 1

            If ch_Jiki1_1_Shot1_1_Py_St = 0 Then
                PutJiki1_1Shot1_1(0)

            End If

            If ch_Jiki1_1_Shot1_1_Py_St = 2 Then
                PutJiki1_1Shot1_1(1)

            End If

            If ch_Jiki1_1_Shot1_1_Py_St = 4 Then
                PutJiki1_1Shot1_1(2)

            End If

            If ch_Jiki1_1_Shot1_1_Py_St = 6 Then
                PutJiki1_1Shot1_1(3)

            End If

            If ch_Jiki1_1_Shot1_1_Py_St = 8 Then
                PutJiki1_1Shot1_1(4)

            End If

            If ch_Jiki1_1_Shot1_1_Py_St = 10 Then
                PutJiki1_1Shot1_1(5)

            End If

            If ch_Jiki1_1_Shot1_1_Py_St = 12 Then
                PutJiki1_1Shot1_1(6)

            End If

            If ch_Jiki1_1_Shot1_1_Py_St = 14 Then
                PutJiki1_1Shot1_1(7)

            End If

            If ch_Jiki1_1_Shot1_1_Py_St = 16 Then
                PutJiki1_1Shot1_1(8)

            End If

            If ch_Jiki1_1_Shot1_1_Py_St = 18 Then
                PutJiki1_1Shot1_1(9)

            End If

            If ch_Jiki1_1_Shot1_1_Py_St = 20 Then
                PutJiki1_1Shot1_1(10)

            End If

            If ch_Jiki1_1_Shot1_1_Py_St = 22 Then
                PutJiki1_1Shot1_1(11)

            End If

            If ch_Jiki1_1_Shot1_1_Py_St = 24 Then
                PutJiki1_1Shot1_1(12)

            End If

            If ch_Jiki1_1_Shot1_1_Py_St = 26 Then
                PutJiki1_1Shot1_1(13)

            End If

            If ch_Jiki1_1_Shot1_1_Py_St = 28 Then
                PutJiki1_1Shot1_1(14)

            End If

            If ch_Jiki1_1_Shot1_1_Py_St = 30 Then
                PutJiki1_1Shot1_1(15)

            End If

            If ch_Jiki1_1_Shot1_1_Py_St = 32 Then
                PutJiki1_1Shot1_1(16)

            End If

            If ch_Jiki1_1_Shot1_1_Py_St = 34 Then
                PutJiki1_1Shot1_1(17)

            End If

            If ch_Jiki1_1_Shot1_1_Py_St = 36 Then
                PutJiki1_1Shot1_1(18)

            End If

            If ch_Jiki1_1_Shot1_1_Py_St >= 36 Then
                ch_Jiki1_1_Shot1_1_Py_St = 0

            End If

        End If

        ' Every slot from 0 to 18 goes through the hit tests each frame whether it is active or
        ' not; only the move step is skipped for inactive slots.
        For m_Suu = 0 To 18
            If ch_Jiki1_1_Shot1_1_Active(m_Suu) <> 0 Then
                ch_Jiki1_1_Shot1_1_Dx(m_Suu) = 0
                ' Velocity is rewritten here every frame to (0, -30), so shots always fly straight
                ' up at 30 pixels per frame.
                ch_Jiki1_1_Shot1_1_Dy(m_Suu) = -30

                ch_Jiki1_1_Shot1_1_Px(m_Suu) = ch_Jiki1_1_Shot1_1_Px(m_Suu) + ch_Jiki1_1_Shot1_1_Dx(m_Suu)
                ch_Jiki1_1_Shot1_1_Py(m_Suu) = ch_Jiki1_1_Shot1_1_Py(m_Suu) + ch_Jiki1_1_Shot1_1_Dy(m_Suu)

            End If

            ' Past y = -100 the shot is freed and parked at (-5550, -5550). Its lower edge is then
            ' at -5520, far under the -120 minimum of the enemy test, so a parked slot cannot
            ' register an enemy hit.
            If ch_Jiki1_1_Shot1_1_Py(m_Suu) <= -100 Then
                ch_Jiki1_1_Shot1_1_Px(m_Suu) = 5 * -1110
                ch_Jiki1_1_Shot1_1_Py(m_Suu) = 5 * -1110
                ch_Jiki1_1_Shot1_1_Active(m_Suu) = 0

            End If

            ' An enemy hit is a box overlap between the shot's 30 by 30 box and the enemy's box,
            ' 30 wide and 60 tall, counted only when the enemy's y is at least -120. The hit is
            ' only recorded in Stb(shot, enemy). The shot stays active, no enemy flag changes
            ' here, and this routine never clears Stb.
            For m_Suu2 = 0 To ch_Teki1_1_MAX

                ' For example, an enemy at (100, 200) is hit by a shot whose x lies in 70 to 130
                ' and whose y lies in 170 to 260.
                If ch_Teki1_1_Py(m_Suu2) >= -6 * 20 And ch_Jiki1_1_Shot1_1_Px(m_Suu) + 30 >= ch_Teki1_1_Px(m_Suu2) And ch_Jiki1_1_Shot1_1_Px(m_Suu) <= ch_Teki1_1_Px(m_Suu2) + 30 And ch_Jiki1_1_Shot1_1_Py(m_Suu) + 30 >= ch_Teki1_1_Py(m_Suu2) And ch_Jiki1_1_Shot1_1_Py(m_Suu) <= ch_Teki1_1_Py(m_Suu2) + 60 Then
                    ch_Jiki1_1_Shot1_1_Stb(m_Suu, m_Suu2) = 1

                End If

            Next m_Suu2

            ' Pieces of the first barrier set (_0) use a box that reaches 10 further left and is
            ' 40 tall. They are tested only once the piece's y is at least B480 - 300.
            For m_Suu3 = 0 To ch_Teki1_1_MAX

                For m_Suu_S = 0 To ch_Teki1_1_M_Val1_1_0_MAX
                    If ch_Teki1_1_M_Val1_1_0_y(m_Suu3, m_Suu_S) >= B480 - 6 * 50 And ch_Jiki1_1_Shot1_1_Px(m_Suu) + 30 >= ch_Teki1_1_M_Val1_1_0_x(m_Suu3, m_Suu_S) - 10 And ch_Jiki1_1_Shot1_1_Px(m_Suu) <= ch_Teki1_1_M_Val1_1_0_x(m_Suu3, m_Suu_S) + 30 And ch_Jiki1_1_Shot1_1_Py(m_Suu) + 30 >= ch_Teki1_1_M_Val1_1_0_y(m_Suu3, m_Suu_S) And ch_Jiki1_1_Shot1_1_Py(m_Suu) <= ch_Teki1_1_M_Val1_1_0_y(m_Suu3, m_Suu_S) + 40 Then
                        ch_Teki1_1_M_Val1_1_0_bonbon(m_Suu3, m_Suu_S) = 1

                        ' A barrier hit sets the piece's bonbon flag and also marks Stb under the
                        ' owning enemy's index, so one Stb entry can come from either the enemy or
                        ' its barrier.
                        ch_Jiki1_1_Shot1_1_Stb(m_Suu, m_Suu3) = 1

                    End If
                Next m_Suu_S

            Next m_Suu3

            ' The second barrier set (_1) repeats the same test and flagging with its own arrays.
            For m_Suu4 = 0 To ch_Teki1_1_MAX

                For m_Suu_R = 0 To ch_Teki1_1_M_Val1_1_1_MAX
                    If ch_Teki1_1_M_Val1_1_1_y(m_Suu4, m_Suu_R) >= B480 - 6 * 50 And ch_Jiki1_1_Shot1_1_Px(m_Suu) + 30 >= ch_Teki1_1_M_Val1_1_1_x(m_Suu4, m_Suu_R) - 10 And ch_Jiki1_1_Shot1_1_Px(m_Suu) <= ch_Teki1_1_M_Val1_1_1_x(m_Suu4, m_Suu_R) + 30 And ch_Jiki1_1_Shot1_1_Py(m_Suu) + 30 >= ch_Teki1_1_M_Val1_1_1_y(m_Suu4, m_Suu_R) And ch_Jiki1_1_Shot1_1_Py(m_Suu) <= ch_Teki1_1_M_Val1_1_1_y(m_Suu4, m_Suu_R) + 40 Then
                        ch_Teki1_1_M_Val1_1_1_bonbon(m_Suu4, m_Suu_R) = 1

                        ch_Jiki1_1_Shot1_1_Stb(m_Suu, m_Suu4) = 1

                    End If
                Next m_Suu_R

            Next m_Suu4

        Next m_Suu

    End Sub

    'ループショット(自機メインキャラ) 
    
    Public Sub MoveJiki1_1_Ray1_1()

        ' While m_Laser_On is not 1, nothing here runs, so armed lasers and live segments keep
        ' their state until it is 1 again.
        If (m_Laser_On = 1) Then

            ' Arming pass: laser m_Suu belongs to enemy m_Suu. It is armed only when that enemy's
            ' y is at least -350 and the laser is idle. Even indices 0 to 54 launch from 10 to the
            ' right of the ship. Odd indices 1 to 53 and ch_Teki1_1_MAX launch from 30 to the
            ' right. Both launch points are 40 below the ship position, so paired lasers leave
            ' from two points.
            For m_Suu = 0 To ch_Teki1_1_MAX

                If ch_Teki1_1_Py(m_Suu) >= -7 * 50 And bl_Ray2_ww1_Set_Active(m_Suu) = 0 Then

                    If m_Suu = 0 Or m_Suu = 2 Or m_Suu = 4 Or m_Suu = 6 Or m_Suu = 8 Or m_Suu = 10 Or m_Suu = 12 Or m_Suu = 14 Or m_Suu = 16 Or m_Suu = 18 Or m_Suu = 20 Or m_Suu = 22 Or m_Suu = 24 Or m_Suu = 26 Or m_Suu = 28 Or m_Suu = 30 Or m_Suu = 32 Or m_Suu = 34 Or m_Suu = 36 Or m_Suu = 38 Or m_Suu = 40 Or m_Suu = 42 Or m_Suu = 44 Or m_Suu = 46 Or m_Suu = 48 Or m_Suu = 50 Or m_Suu = 52 Or m_Suu = 54 Then
                        ch_jiki1_Ray2_ww1_x(m_Suu) = ch_Jiki1_1_Px + 10
                        ch_jiki1_Ray2_ww1_y(m_Suu) = ch_Jiki1_1_Py + 40

                    End If

                    If m_Suu = 1 Or m_Suu = 3 Or m_Suu = 5 Or m_Suu = 7 Or m_Suu = 9 Or m_Suu = 11 Or m_Suu = 13 Or m_Suu = 15 Or m_Suu = 17 Or m_Suu = 19 Or m_Suu = 21 Or m_Suu = 23 Or m_Suu = 25 Or m_Suu = 27 Or m_Suu = 29 Or m_Suu = 31 Or m_Suu = 33 Or m_Suu = 35 Or m_Suu = 37 Or m_Suu = 39 Or m_Suu = 41 Or m_Suu = 43 Or m_Suu = 45 Or m_Suu = 47 Or m_Suu = 49 Or m_Suu = 51 Or m_Suu = 53 Or m_Suu = ch_Teki1_1_MAX Then
                        ch_jiki1_Ray2_ww1_x(m_Suu) = ch_Jiki1_1_Px + 30
                        ch_jiki1_Ray2_ww1_y(m_Suu) = ch_Jiki1_1_Py + 40

                    End If

                    ' St starts at -90 and gains one per frame, so a freshly armed laser waits 90
                    ' frames before its first segment leaves.
                    bl_Ray2_ww1_St(m_Suu) = 0 - 90

                    bl_Ray2_ww1_Set_Active(m_Suu) = 1

                End If

            Next m_Suu

            For m_Suu = 0 To ch_Teki1_1_MAX

                If bl_Ray2_ww1_Set_Active(m_Suu) = 1 Then
                    bl_Ray2_ww1_St(m_Suu) = bl_Ray2_ww1_St(m_Suu) + 1

                    ' When St reaches 0, the launch point is read again from the ship's current
                    ' position, with the odd side now 40 to the right instead of 30. All 20
                    ' segments are stacked there, so the trail begins as a single point.
                    If bl_Ray2_ww1_St(m_Suu) = 0 Then

                        If m_Suu = 0 Or m_Suu = 2 Or m_Suu = 4 Or m_Suu = 6 Or m_Suu = 8 Or m_Suu = 10 Or m_Suu = 12 Or m_Suu = 14 Or m_Suu = 16 Or m_Suu = 18 Or m_Suu = 20 Or m_Suu = 22 Or m_Suu = 24 Or m_Suu = 26 Or m_Suu = 28 Or m_Suu = 30 Or m_Suu = 32 Or m_Suu = 34 Or m_Suu = 36 Or m_Suu = 38 Or m_Suu = 40 Or m_Suu = 42 Or m_Suu = 44 Or m_Suu = 46 Or m_Suu = 48 Or m_Suu = 50 Or m_Suu = 52 Or m_Suu = 54 Then
                            ch_jiki1_Ray2_ww1_x(m_Suu) = ch_Jiki1_1_Px + 10
                            ch_jiki1_Ray2_ww1_y(m_Suu) = ch_Jiki1_1_Py + 40

                        End If

                        If m_Suu = 1 Or m_Suu = 3 Or m_Suu = 5 Or m_Suu = 7 Or m_Suu = 9 Or m_Suu = 11 Or m_Suu = 13 Or m_Suu = 15 Or m_Suu = 17 Or m_Suu = 19 Or m_Suu = 21 Or m_Suu = 23 Or m_Suu = 25 Or m_Suu = 27 Or m_Suu = 29 Or m_Suu = 31 Or m_Suu = 33 Or m_Suu = 35 Or m_Suu = 37 Or m_Suu = 39 Or m_Suu = 41 Or m_Suu = 43 Or m_Suu = 45 Or m_Suu = 47 Or m_Suu = 49 Or m_Suu = 51 Or m_Suu = 53 Or m_Suu = ch_Teki1_1_MAX Then
                            ch_jiki1_Ray2_ww1_x(m_Suu) = ch_Jiki1_1_Px + 40
                            ch_jiki1_Ray2_ww1_y(m_Suu) = ch_Jiki1_1_Py + 40

                        End If

                        For m_Suu_P = 0 To 19

                            sp_bl_1y_Ray2_ww1_x(m_Suu, m_Suu_P) = ch_jiki1_Ray2_ww1_x(m_Suu) + 1
                            sp_bl_1y_Ray2_ww1_y(m_Suu, m_Suu_P) = ch_jiki1_Ray2_ww1_y(m_Suu) + 1

                        Next

                    End If

                    ' While St is 0 to 20, segment St is started this frame. Segment k therefore
                    ' leaves k frames after segment 0, which spaces the trail one frame apart. Its
                    ' heading is split into Dr, a curl offset, and Dr2, the direct angle from the
                    ' segment to the enemy centre (Px + 15, Py + 15).
                    If bl_Ray2_ww1_St(m_Suu) >= 0 And bl_Ray2_ww1_St(m_Suu) <= 20 Then

                        sp_bl_1y_Ray2_ww1_x(m_Suu, bl_Ray2_ww1_St(m_Suu)) = ch_jiki1_Ray2_ww1_x(m_Suu) + 1
                        sp_bl_1y_Ray2_ww1_y(m_Suu, bl_Ray2_ww1_St(m_Suu)) = ch_jiki1_Ray2_ww1_y(m_Suu) + 1

                        bl_Ray2_ww1_Dr(m_Suu, bl_Ray2_ww1_St(m_Suu)) = Math.PI

                        bl_Ray2_ww1_Dr2(m_Suu, bl_Ray2_ww1_St(m_Suu)) = Math.Atan2((ch_Teki1_1_Py(m_Suu) + 15) - (sp_bl_1y_Ray2_ww1_y(m_Suu, bl_Ray2_ww1_St(m_Suu)) + 1), (ch_Teki1_1_Px(m_Suu) + 15) - (sp_bl_1y_Ray2_ww1_x(m_Suu, bl_Ray2_ww1_St(m_Suu)) + 1))

                        ' 180/π turns the radian heading into degrees for the sprite rotation. Dr
                        ' starts at π, so a new segment first points directly away from the enemy
                        ' centre.
                        bl_Ray2_ww1_D_Mt(m_Suu, bl_Ray2_ww1_St(m_Suu)) = (bl_Ray2_ww1_Dr(m_Suu, bl_Ray2_ww1_St(m_Suu)) + bl_Ray2_ww1_Dr2(m_Suu, bl_Ray2_ww1_St(m_Suu))) * (180 / Math.PI)

                        sp_bl_1y_Ray2_ww1_rot(m_Suu, bl_Ray2_ww1_St(m_Suu)) = bl_Ray2_ww1_D_Mt(m_Suu, bl_Ray2_ww1_St(m_Suu))

                        ' The zero velocity lasts only until the movement pass below. That pass
                        ' runs later in this same call and already moves the new segment once.
                        bl_Ray2_ww1_dx(m_Suu, bl_Ray2_ww1_St(m_Suu)) = 0

                        bl_Ray2_ww1_dy(m_Suu, bl_Ray2_ww1_St(m_Suu)) = 0

                        bl_Ray2_ww1_D_Mv(m_Suu, bl_Ray2_ww1_St(m_Suu)) = 0

                        sp_bl_1y_Ray2_ww1_active(m_Suu, bl_Ray2_ww1_St(m_Suu)) = 1

                    End If

                End If

            Next

            ' Movement pass: a segment's age is St minus its index m_Suu_I. For ages 0 to 20 it
            ' curls while moving with cos and sin scaled by 8 in x and 12 in y, which gives a
            ' stretched path. From age 21 the curl is done and it homes on the enemy at 15 pixels
            ' per frame.
            For m_Suu = 0 To ch_Teki1_1_MAX

                For m_Suu_I = 0 To 19

                    If sp_bl_1y_Ray2_ww1_active(m_Suu, m_Suu_I) = 1 Then
                        If bl_Ray2_ww1_St(m_Suu) >= 0 + m_Suu_I And bl_Ray2_ww1_St(m_Suu) <= 20 + m_Suu_I Then

                            ' Segments of odd-numbered enemies turn by minus π/21 rad per frame
                            ' and those of even ones turn by plus the same, so paired lasers curl
                            ' in opposite directions. 21 frames turn the start offset of π to 0
                            ' or 2π, and the heading ends up pointing straight at the target.
                            If m_Suu = 1 Or m_Suu = 3 Or m_Suu = 5 Or m_Suu = 7 Or m_Suu = 9 Or m_Suu = 11 Or m_Suu = 13 Or m_Suu = 15 Or m_Suu = 17 Or m_Suu = 19 Or m_Suu = 21 Or m_Suu = 23 Or m_Suu = 25 Or m_Suu = 27 Or m_Suu = 29 Or m_Suu = 31 Or m_Suu = 33 Or m_Suu = 35 Or m_Suu = 37 Or m_Suu = 39 Or m_Suu = 41 Or m_Suu = 43 Or m_Suu = 45 Or m_Suu = 47 Or m_Suu = 49 Or m_Suu = 51 Or m_Suu = 53 Or m_Suu = ch_Teki1_1_MAX Then _
                            bl_Ray2_ww1_Dr(m_Suu, m_Suu_I) = bl_Ray2_ww1_Dr(m_Suu, m_Suu_I) - Math.PI / 21

                            If m_Suu = 0 Or m_Suu = 2 Or m_Suu = 4 Or m_Suu = 6 Or m_Suu = 8 Or m_Suu = 10 Or m_Suu = 12 Or m_Suu = 14 Or m_Suu = 16 Or m_Suu = 18 Or m_Suu = 20 Or m_Suu = 22 Or m_Suu = 24 Or m_Suu = 26 Or m_Suu = 28 Or m_Suu = 30 Or m_Suu = 32 Or m_Suu = 34 Or m_Suu = 36 Or m_Suu = 38 Or m_Suu = 40 Or m_Suu = 42 Or m_Suu = 44 Or m_Suu = 46 Or m_Suu = 48 Or m_Suu = 50 Or m_Suu = 52 Or m_Suu = 54 Then _
                            bl_Ray2_ww1_Dr(m_Suu, m_Suu_I) = bl_Ray2_ww1_Dr(m_Suu, m_Suu_I) + Math.PI / 21

                            bl_Ray2_ww1_Dr2(m_Suu, m_Suu_I) = Math.Atan2((ch_Teki1_1_Py(m_Suu) + 15) - (sp_bl_1y_Ray2_ww1_y(m_Suu, m_Suu_I) + 1), (ch_Teki1_1_Px(m_Suu) + 15) - (sp_bl_1y_Ray2_ww1_x(m_Suu, m_Suu_I) + 1))

                            bl_Ray2_ww1_D_Mt(m_Suu, m_Suu_I) = (bl_Ray2_ww1_Dr(m_Suu, m_Suu_I) + bl_Ray2_ww1_Dr2(m_Suu, m_Suu_I)) * (180 / Math.PI)

                            sp_bl_1y_Ray2_ww1_rot(m_Suu, m_Suu_I) = bl_Ray2_ww1_D_Mt(m_Suu, m_Suu_I)

                            ' For example, take an even laser whose enemy lies straight along +y
                            ' from a segment, so Dr2 = π/2. At age 0, Dr is π + π/21, and the
                            ' heading is 3π/2 + about 0.15 rad. The first step is then about dx =
                            ' 1.2 and dy = -11.9, nearly directly away from the target, before the
                            ' curl swings it round.
                            bl_Ray2_ww1_dx(m_Suu, m_Suu_I) = 8 * Math.Cos(bl_Ray2_ww1_Dr(m_Suu, m_Suu_I) + bl_Ray2_ww1_Dr2(m_Suu, m_Suu_I))

                            bl_Ray2_ww1_dy(m_Suu, m_Suu_I) = 12 * Math.Sin(bl_Ray2_ww1_Dr(m_Suu, m_Suu_I) + bl_Ray2_ww1_Dr2(m_Suu, m_Suu_I))

                            sp_bl_1y_Ray2_ww1_x(m_Suu, m_Suu_I) = sp_bl_1y_Ray2_ww1_x(m_Suu, m_Suu_I) + bl_Ray2_ww1_dx(m_Suu, m_Suu_I)
                            sp_bl_1y_Ray2_ww1_y(m_Suu, m_Suu_I) = sp_bl_1y_Ray2_ww1_y(m_Suu, m_Suu_I) + bl_Ray2_ww1_dy(m_Suu, m_Suu_I)

                        End If

                        ' Past age 20, Dr rests at 0 or 2π, so the heading equals Dr2. Dr2 is
                        ' recomputed each frame, so the segment chases the enemy's current centre.
                        If bl_Ray2_ww1_St(m_Suu) >= 21 + m_Suu_I Then

                            bl_Ray2_ww1_Dr2(m_Suu, m_Suu_I) = Math.Atan2((ch_Teki1_1_Py(m_Suu) + 15) - (sp_bl_1y_Ray2_ww1_y(m_Suu, m_Suu_I) + 1), (ch_Teki1_1_Px(m_Suu) + 15) - (sp_bl_1y_Ray2_ww1_x(m_Suu, m_Suu_I) + 1))

                            bl_Ray2_ww1_D_Mt(m_Suu, m_Suu_I) = (bl_Ray2_ww1_Dr(m_Suu, m_Suu_I) + bl_Ray2_ww1_Dr2(m_Suu, m_Suu_I)) * (180 / Math.PI)

                            sp_bl_1y_Ray2_ww1_rot(m_Suu, m_Suu_I) = bl_Ray2_ww1_D_Mt(m_Suu, m_Suu_I)

                            bl_Ray2_ww1_dx(m_Suu, m_Suu_I) = 15 * Math.Cos(bl_Ray2_ww1_Dr(m_Suu, m_Suu_I) + bl_Ray2_ww1_Dr2(m_Suu, m_Suu_I))

                            bl_Ray2_ww1_dy(m_Suu, m_Suu_I) = 15 * Math.Sin(bl_Ray2_ww1_Dr(m_Suu, m_Suu_I) + bl_Ray2_ww1_Dr2(m_Suu, m_Suu_I))

                            sp_bl_1y_Ray2_ww1_x(m_Suu, m_Suu_I) = sp_bl_1y_Ray2_ww1_x(m_Suu, m_Suu_I) + bl_Ray2_ww1_dx(m_Suu, m_Suu_I)
                            sp_bl_1y_Ray2_ww1_y(m_Suu, m_Suu_I) = sp_bl_1y_Ray2_ww1_y(m_Suu, m_Suu_I) + bl_Ray2_ww1_dy(m_Suu, m_Suu_I)

                        End If

                        ' Each segment hits on its own. A point strictly inside the enemy's 30 by
                        ' 30 box flags that enemy with BonBon and parks only that segment at
                        ' (-1550, -3550).
                        If sp_bl_1y_Ray2_ww1_x(m_Suu, m_Suu_I) > (ch_Teki1_1_Px(m_Suu)) And sp_bl_1y_Ray2_ww1_x(m_Suu, m_Suu_I) < ch_Teki1_1_Px(m_Suu) + 30 And sp_bl_1y_Ray2_ww1_y(m_Suu, m_Suu_I) > ch_Teki1_1_Py(m_Suu) And sp_bl_1y_Ray2_ww1_y(m_Suu, m_Suu_I) < ch_Teki1_1_Py(m_Suu) + 30 Then

                            ch_Teki1_1_BonBon(m_Suu) = 1
                            sp_bl_1y_Ray2_ww1_active(m_Suu, m_Suu_I) = 0

                            sp_bl_1y_Ray2_ww1_x(m_Suu, m_Suu_I) = 5 * -310
                            sp_bl_1y_Ray2_ww1_y(m_Suu, m_Suu_I) = 5 * -710

                            sp_bl_1y_Ray2_ww1_rot(m_Suu, m_Suu_I) = 0

                            ' This tests segment 19 inside the box, but a segment that hits is
                            ' parked just above, so segment 19 itself never passes it. The
                            ' off-screen test below, which the parked value meets, releases the
                            ' laser instead. On the next frame it can be armed again with a new
                            ' 90-frame wait.
                            If sp_bl_1y_Ray2_ww1_x(m_Suu, 19) > (ch_Teki1_1_Px(m_Suu)) And sp_bl_1y_Ray2_ww1_x(m_Suu, 19) < ch_Teki1_1_Px(m_Suu) + 30 And sp_bl_1y_Ray2_ww1_y(m_Suu, 19) > ch_Teki1_1_Py(m_Suu) And sp_bl_1y_Ray2_ww1_y(m_Suu, 19) < ch_Teki1_1_Py(m_Suu) + 30 Then
                                bl_Ray2_ww1_Set_Active(m_Suu) = 0
                                bl_Ray2_ww1_St(m_Suu) = -1

                                If m_Suu >= 0 Then
                                    ch_jiki1_Ray2_ww1_x(m_Suu) = ch_Jiki1_1_Px
                                    ch_jiki1_Ray2_ww1_y(m_Suu) = ch_Jiki1_1_Py

                                End If

                                sp_bl_1y_Ray2_ww1_x(m_Suu, m_Suu_I) = ch_jiki1_Ray2_ww1_x(m_Suu) + 1
                                sp_bl_1y_Ray2_ww1_y(m_Suu, m_Suu_I) = ch_jiki1_Ray2_ww1_y(m_Suu) + 1

                                sp_bl_1y_Ray2_ww1_rot(m_Suu, 20) = 0

                            End If

                        End If

                        ' Outside the window of x -800 to 2080 and y -100 to 1168, a segment is
                        ' freed. A segment just parked by the hit test above (x = -1550) also
                        ' meets this test in the same pass, so both ways of ending a segment reach
                        ' the check on segment 19 below.
                        If sp_bl_1y_Ray2_ww1_x(m_Suu, m_Suu_I) > 2080 Or sp_bl_1y_Ray2_ww1_x(m_Suu, m_Suu_I) < -16 * 50 Or sp_bl_1y_Ray2_ww1_y(m_Suu, m_Suu_I) > 1168 Or sp_bl_1y_Ray2_ww1_y(m_Suu, m_Suu_I) < -2 * 50 Then
                            sp_bl_1y_Ray2_ww1_active(m_Suu, m_Suu_I) = 0

                            sp_bl_1y_Ray2_ww1_x(m_Suu, m_Suu_I) = 5 * -310
                            sp_bl_1y_Ray2_ww1_y(m_Suu, m_Suu_I) = 5 * -710

                            sp_bl_1y_Ray2_ww1_rot(m_Suu, m_Suu_I) = 0

                            ' Segment 19 is the last one to start, so its being parked or off
                            ' screen marks the whole laser as finished.
                            If sp_bl_1y_Ray2_ww1_x(m_Suu, 19) > 2080 Or sp_bl_1y_Ray2_ww1_x(m_Suu, 19) < -16 * 50 Or sp_bl_1y_Ray2_ww1_y(m_Suu, 19) > 1168 Or sp_bl_1y_Ray2_ww1_y(m_Suu, 19) < -2 * 50 Then
                                bl_Ray2_ww1_Set_Active(m_Suu) = 0
                                bl_Ray2_ww1_St(m_Suu) = -1

                                If m_Suu >= 0 Then
                                    ch_jiki1_Ray2_ww1_x(m_Suu) = ch_Jiki1_1_Px
                                    ch_jiki1_Ray2_ww1_y(m_Suu) = ch_Jiki1_1_Py

                                End If

                                sp_bl_1y_Ray2_ww1_x(m_Suu, m_Suu_I) = ch_jiki1_Ray2_ww1_x(m_Suu) + 1
                                sp_bl_1y_Ray2_ww1_y(m_Suu, m_Suu_I) = ch_jiki1_Ray2_ww1_y(m_Suu) + 1

                                sp_bl_1y_Ray2_ww1_rot(m_Suu, 20) = 0

                            End If

                        End If

                    End If

                Next m_Suu_I

            Next

        End If

    End Sub

    'タッチロックオン

    Public Sub PutJiki1_1_Lock1_1()

        ' Lock markers are kept per enemy and rebuilt on each call. A lock lives while the enemy
        ' centre (Px + 15, Py + 15) is within x -60 to B270 + 60 and y 52 to B480 + 72, and the
        ' enemy has no BonBon flag.
        For m_Suu = 0 To ch_Teki1_1_MAX
            If (ch_Teki1_1_Px(m_Suu) + 15 >= -4 * 15 And ch_Teki1_1_Px(m_Suu) + 15 <= B270 + 4 * 15 And ch_Teki1_1_Py(m_Suu) + 15 >= 3 * 17 + 1 And ch_Teki1_1_Py(m_Suu) + 15 <= B480 + 4 * 18) And ch_Teki1_1_BonBon(m_Suu) = 0 Then

                ' A new lock is placed 10 up and left of the enemy position with both animation
                ' counters at zero. The follow step below runs in the same pass, so the marker
                ' tracks the enemy from its first frame.
                If ch_Jiki1_1_Lock1_1_Active(m_Suu) = 0 And ch_Teki1_1_BonBon(m_Suu) = 0 Then
                    ch_Jiki1_1_Lock1_1_x(m_Suu) = ch_Teki1_1_Px(m_Suu) + -2 * 5
                    ch_Jiki1_1_Lock1_1_y(m_Suu) = ch_Teki1_1_Py(m_Suu) + -2 * 5

                    ch_Jiki1_1_Lock1_1_cnt(m_Suu) = 0

                    ch_Jiki1_1_Lock1_1_cn(m_Suu) = 0

                    ch_Jiki1_1_Lock1_1_Active(m_Suu) = 1

                End If

                If ch_Jiki1_1_Lock1_1_Active(m_Suu) = 1 And ch_Teki1_1_BonBon(m_Suu) = 0 Then
                    ch_Jiki1_1_Lock1_1_x(m_Suu) = ch_Teki1_1_Px(m_Suu) + -2 * 5
                    ch_Jiki1_1_Lock1_1_y(m_Suu) = ch_Teki1_1_Py(m_Suu) + -2 * 5

                End If

                ' cn gains 11 on each of the 13 frames where cnt is 1 to 13, ending at 143. cnt is
                ' then pinned at 14, so both steps stop until the lock is reset.
                If ch_Jiki1_1_Lock1_1_cnt(m_Suu) >= 0 And ch_Jiki1_1_Lock1_1_cnt(m_Suu) <= 13 Then
                    ch_Jiki1_1_Lock1_1_cnt(m_Suu) = ch_Jiki1_1_Lock1_1_cnt(m_Suu) + 1

                End If

                If ch_Jiki1_1_Lock1_1_cnt(m_Suu) >= 1 And ch_Jiki1_1_Lock1_1_cnt(m_Suu) <= 13 Then
                    ch_Jiki1_1_Lock1_1_cn(m_Suu) = ch_Jiki1_1_Lock1_1_cn(m_Suu) + 11
                End If

                If ch_Jiki1_1_Lock1_1_cnt(m_Suu) >= 13 Then
                    ch_Jiki1_1_Lock1_1_cnt(m_Suu) = 14

                End If

            Else
                ' Leaving the window or gaining a BonBon flag drops the lock and parks the marker
                ' at (-5550, 5550). Because Active returns to 0, an enemy that comes back gets a
                ' fresh lock whose animation starts again from cn = 0.
                ch_Jiki1_1_Lock1_1_x(m_Suu) = 5 * -1110

                ch_Jiki1_1_Lock1_1_y(m_Suu) = 5 * 1110

                ch_Jiki1_1_Lock1_1_Active(m_Suu) = 0

            End If
        Next

    End Sub

    '空の得点アイテムの設定

    Public Sub InitItem1_1()

        ' Every item slot, 0 to ch_Item1_1_MAX, in every enemy row is reset. Each gets the parked
        ' position (-5550, 5550), zero speed, zero counters and both active flags off, so
        ' afterwards no item is live.
        For m_Suu = 0 To ch_Teki1_1_MAX
            For m_Suu2 = 0 To ch_Item1_1_MAX
                ch_Item1_1_x(m_Suu, m_Suu2) = 5 * -1110

                ch_Item1_1_y(m_Suu, m_Suu2) = 5 * 1110

                ch_Item1_1_dx(m_Suu, m_Suu2) = 0
                ch_Item1_1_dy(m_Suu, m_Suu2) = 0

                ch_Item1_1_cnt1_1(m_Suu, m_Suu2) = 0
                ch_Item1_1_cn1_1(m_Suu, m_Suu2) = 0

                ch_Item1_1_Active(m_Suu, m_Suu2) = 0
                ch_Item1_1_Active2(m_Suu, m_Suu2) = 0

            Next m_Suu2

        Next m_Suu

    End Sub

End Class
