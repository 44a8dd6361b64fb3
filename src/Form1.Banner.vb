' Animates one banner element of Form1 from the shared fields m_Back_No and m_GameTime.
' MoveJBack0_1 checks the current m_Back_No and m_GameTime against fixed 101-tick windows. Inside
' a window it resets the banner's position, moves it vertically in steps, and runs two 20-tick
' cycles: one wobbles the Sx/Sy pairs and the other ramps ch_Back0_1_BkfCnt1_1 up and down. All
' results live in ch_Back0_1_* fields that persist between calls. The step totals only come out as
' traced below when the method runs once for each successive m_GameTime value.
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Advances the banner state by one tick. No two windows for the same m_Back_No overlap, and
    ''' blocks for different m_Back_No values exclude each other, so at most one block changes
    ''' anything per call. Outside every window the call leaves all fields untouched. The two cycle
    ''' counters are not reset at a window's start, so their phase carries over from the previous
    ''' window.
    ''' </summary>
    Private Sub MoveJBack0_1()
        '----バック移動 ＆ スライドオパシティ
        If m_Back_No = 1 Then
            'フェードアウト
            If m_GameTime = 200 Then
                ' (B270 - 240) / 2 is the offset that centres a 240-wide span inside B270. For
                ' example, B270 = 270 gives 15. Each movement phase sets it again, so Px stays
                ' fixed while Py moves.
                ch_Back0_1_Px = (B270 - 240) / 2
                ' Only the first tick of the window resets Py, to 200 below B480. The phases after
                ' it move Py relative to this value, so this exact tick must be reached or the
                ' later steps start from a stale position.
                ch_Back0_1_Py = B480 + 200
            End If
            ' 40 ticks of -12 move the banner up by 480, to B480 - 280.
            If m_GameTime >= 201 And m_GameTime <= 240 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ch_Back0_1_Py -= 12
            End If
            ' 10 slower ticks of -6 add another 60, so Py reaches its highest point at B480 - 340.
            If m_GameTime >= 241 And m_GameTime <= 250 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ch_Back0_1_Py -= 6
            End If
            ' 50 ticks of +12 bring it back down by 600. Py ends at B480 + 260, which is 60 below
            ' where it started.
            If m_GameTime >= 251 And m_GameTime <= 300 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ch_Back0_1_Py += 12
            End If
            ' The wobble and ramp cycles run on every tick of the window, including tick 200
            ' itself, so they get 101 steps.
            If m_GameTime >= 200 And m_GameTime <= 300 Then
                ' Sxyt1_1 counts 1 to 20 and is reset to 0 at 20 below. A value above 20 is not
                ' incremented here, but the reset below still returns it to 0.
                If ch_Back0_1_Sxyt1_1 >= 0 And ch_Back0_1_Sxyt1_1 <= 20 Then
                    ch_Back0_1_Sxyt1_1 += 1
                End If
                ' Over the four 5-tick phases, Sx1_1/Sy1_1 go +30, back to 0, -30, back to 0, and
                ' Sx1_2/Sy1_2 move the opposite way. Each full 20-tick cycle therefore has no net
                ' effect.
                If ch_Back0_1_Sxyt1_1 >= 1 And ch_Back0_1_Sxyt1_1 <= 5 Then
                    ch_Back0_1_Sx1_1 += 6
                    ch_Back0_1_Sy1_1 += 6
                    ch_Back0_1_Sx1_2 -= 6
                    ch_Back0_1_Sy1_2 -= 6
                End If
                ' Returns the pairs to their values from before the cycle.
                If ch_Back0_1_Sxyt1_1 >= 6 And ch_Back0_1_Sxyt1_1 <= 10 Then
                    ch_Back0_1_Sx1_1 -= 6
                    ch_Back0_1_Sy1_1 -= 6
                    ch_Back0_1_Sx1_2 += 6
                    ch_Back0_1_Sy1_2 += 6
                End If
                ' Swings the pairs the other way: the _1 values end 30 below and the _2 values 30
                ' above their base.
                If ch_Back0_1_Sxyt1_1 >= 11 And ch_Back0_1_Sxyt1_1 <= 15 Then
                    ch_Back0_1_Sx1_1 -= 6
                    ch_Back0_1_Sy1_1 -= 6
                    ch_Back0_1_Sx1_2 += 6
                    ch_Back0_1_Sy1_2 += 6
                End If
                ' Brings both pairs back to base at count 20.
                If ch_Back0_1_Sxyt1_1 >= 16 And ch_Back0_1_Sxyt1_1 <= 20 Then
                    ch_Back0_1_Sx1_1 += 6
                    ch_Back0_1_Sy1_1 += 6
                    ch_Back0_1_Sx1_2 -= 6
                    ch_Back0_1_Sy1_2 -= 6
                End If
                ' The reset comes after the count-20 step, so the final phase gets all five ticks.
                ' Starting from 0, ticks 200 to 299 complete five cycles. Tick 300 then leaves the
                ' counter at 1, with Sx1_1/Sy1_1 +6 and Sx1_2/Sy1_2 -6 from base, and the next
                ' window continues from there.
                If ch_Back0_1_Sxyt1_1 >= 20 Then ch_Back0_1_Sxyt1_1 = 0
                ' A second 20-tick counter that advances alongside Sxyt1_1 and wraps the same way.
                If ch_Back0_1_BkfCt1_1 >= 0 And ch_Back0_1_BkfCt1_1 <= 20 Then
                    ch_Back0_1_BkfCt1_1 += 1
                End If
                ' BkfCnt1_1 climbs by 1 per tick for ten ticks, peaking 10 above its base at count
                ' 10.
                If ch_Back0_1_BkfCt1_1 >= 1 And ch_Back0_1_BkfCt1_1 <= 10 Then
                    ch_Back0_1_BkfCnt1_1 += 1
                End If
                ' It then falls back by 10, forming a triangle wave with no net change per cycle.
                If ch_Back0_1_BkfCt1_1 >= 11 And ch_Back0_1_BkfCt1_1 <= 20 Then
                    ch_Back0_1_BkfCnt1_1 -= 1
                End If
                ' As with Sxyt1_1, the 101-tick window leaves BkfCt1_1 at 1 and BkfCnt1_1 one
                ' above base when starting from 0.
                If ch_Back0_1_BkfCt1_1 >= 20 Then ch_Back0_1_BkfCt1_1 = 0
            End If
        End If

        ' Second window for m_Back_No 1, ticks 1900 through 2000. Its setup and cycles match the
        ' 200–300 window, but the last phase keeps rising instead of dropping.
        If m_Back_No = 1 Then
            'フェードアウト
            If m_GameTime = 1900 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ch_Back0_1_Py = B480 + 200
            End If
            If m_GameTime >= 1901 And m_GameTime <= 1940 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ch_Back0_1_Py -= 12
            End If
            If m_GameTime >= 1941 And m_GameTime <= 1950 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ch_Back0_1_Py -= 6
            End If
            If m_GameTime >= 1951 And m_GameTime <= 2000 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ' 50 more ticks of -12 continue upward by 600. Py ends at B480 + 200 - 480 - 60 -
                ' 600 = B480 - 940.
                ch_Back0_1_Py -= 12
            End If
            ' The counters resume wherever the 200–300 window left them. Here that is 1, so this
            ' window's cycles are one tick further along than in the first window.
            If m_GameTime >= 1900 And m_GameTime <= 2000 Then
                If ch_Back0_1_Sxyt1_1 >= 0 And ch_Back0_1_Sxyt1_1 <= 20 Then
                    ch_Back0_1_Sxyt1_1 += 1
                End If
                If ch_Back0_1_Sxyt1_1 >= 1 And ch_Back0_1_Sxyt1_1 <= 5 Then
                    ch_Back0_1_Sx1_1 += 6
                    ch_Back0_1_Sy1_1 += 6
                    ch_Back0_1_Sx1_2 -= 6
                    ch_Back0_1_Sy1_2 -= 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 6 And ch_Back0_1_Sxyt1_1 <= 10 Then
                    ch_Back0_1_Sx1_1 -= 6
                    ch_Back0_1_Sy1_1 -= 6
                    ch_Back0_1_Sx1_2 += 6
                    ch_Back0_1_Sy1_2 += 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 11 And ch_Back0_1_Sxyt1_1 <= 15 Then
                    ch_Back0_1_Sx1_1 -= 6
                    ch_Back0_1_Sy1_1 -= 6
                    ch_Back0_1_Sx1_2 += 6
                    ch_Back0_1_Sy1_2 += 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 16 And ch_Back0_1_Sxyt1_1 <= 20 Then
                    ch_Back0_1_Sx1_1 += 6
                    ch_Back0_1_Sy1_1 += 6
                    ch_Back0_1_Sx1_2 -= 6
                    ch_Back0_1_Sy1_2 -= 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 20 Then ch_Back0_1_Sxyt1_1 = 0
                If ch_Back0_1_BkfCt1_1 >= 0 And ch_Back0_1_BkfCt1_1 <= 20 Then
                    ch_Back0_1_BkfCt1_1 += 1
                End If
                If ch_Back0_1_BkfCt1_1 >= 1 And ch_Back0_1_BkfCt1_1 <= 10 Then
                    ch_Back0_1_BkfCnt1_1 += 1
                End If
                If ch_Back0_1_BkfCt1_1 >= 11 And ch_Back0_1_BkfCt1_1 <= 20 Then
                    ch_Back0_1_BkfCnt1_1 -= 1
                End If
                If ch_Back0_1_BkfCt1_1 >= 20 Then ch_Back0_1_BkfCt1_1 = 0
            End If
        End If


        ' First window for m_Back_No 3, ticks 4200 through 4300. It follows the same
        ' rise-then-drop path as the 200–300 window, shifted by 4000 ticks.
        If m_Back_No = 3 Then
            'フェードアウト
            If m_GameTime = 4200 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ' Resets Py to B480 + 200 regardless of where the previous window left it, so each
                ' window starts from the same point.
                ch_Back0_1_Py = B480 + 200
            End If
            If m_GameTime >= 4201 And m_GameTime <= 4240 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ch_Back0_1_Py -= 12
            End If
            If m_GameTime >= 4241 And m_GameTime <= 4250 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ch_Back0_1_Py -= 6
            End If
            If m_GameTime >= 4251 And m_GameTime <= 4300 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ' The drop phase again ends Py at B480 + 260.
                ch_Back0_1_Py += 12
            End If
            ' The cycle phases here depend on whatever counter values earlier windows left behind.
            If m_GameTime >= 4200 And m_GameTime <= 4300 Then
                If ch_Back0_1_Sxyt1_1 >= 0 And ch_Back0_1_Sxyt1_1 <= 20 Then
                    ch_Back0_1_Sxyt1_1 += 1
                End If
                If ch_Back0_1_Sxyt1_1 >= 1 And ch_Back0_1_Sxyt1_1 <= 5 Then
                    ch_Back0_1_Sx1_1 += 6
                    ch_Back0_1_Sy1_1 += 6
                    ch_Back0_1_Sx1_2 -= 6
                    ch_Back0_1_Sy1_2 -= 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 6 And ch_Back0_1_Sxyt1_1 <= 10 Then
                    ch_Back0_1_Sx1_1 -= 6
                    ch_Back0_1_Sy1_1 -= 6
                    ch_Back0_1_Sx1_2 += 6
                    ch_Back0_1_Sy1_2 += 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 11 And ch_Back0_1_Sxyt1_1 <= 15 Then
                    ch_Back0_1_Sx1_1 -= 6
                    ch_Back0_1_Sy1_1 -= 6
                    ch_Back0_1_Sx1_2 += 6
                    ch_Back0_1_Sy1_2 += 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 16 And ch_Back0_1_Sxyt1_1 <= 20 Then
                    ch_Back0_1_Sx1_1 += 6
                    ch_Back0_1_Sy1_1 += 6
                    ch_Back0_1_Sx1_2 -= 6
                    ch_Back0_1_Sy1_2 -= 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 20 Then ch_Back0_1_Sxyt1_1 = 0
                If ch_Back0_1_BkfCt1_1 >= 0 And ch_Back0_1_BkfCt1_1 <= 20 Then
                    ch_Back0_1_BkfCt1_1 += 1
                End If
                If ch_Back0_1_BkfCt1_1 >= 1 And ch_Back0_1_BkfCt1_1 <= 10 Then
                    ch_Back0_1_BkfCnt1_1 += 1
                End If
                If ch_Back0_1_BkfCt1_1 >= 11 And ch_Back0_1_BkfCt1_1 <= 20 Then
                    ch_Back0_1_BkfCnt1_1 -= 1
                End If
                If ch_Back0_1_BkfCt1_1 >= 20 Then ch_Back0_1_BkfCt1_1 = 0
            End If
        End If

        ' Second window for m_Back_No 3, ticks 5900 through 6000. It uses the continuing-upward
        ' path of the 1900–2000 window.
        If m_Back_No = 3 Then
            'フェードアウト
            If m_GameTime = 5900 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ch_Back0_1_Py = B480 + 200
            End If
            If m_GameTime >= 5901 And m_GameTime <= 5940 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ch_Back0_1_Py -= 12
            End If
            If m_GameTime >= 5941 And m_GameTime <= 5950 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ch_Back0_1_Py -= 6
            End If
            If m_GameTime >= 5951 And m_GameTime <= 6000 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ' Ends Py at B480 - 940, as in the 1900–2000 window.
                ch_Back0_1_Py -= 12
            End If
            ' Same 20-tick wobble and ramp as above, 101 steps long.
            If m_GameTime >= 5900 And m_GameTime <= 6000 Then
                If ch_Back0_1_Sxyt1_1 >= 0 And ch_Back0_1_Sxyt1_1 <= 20 Then
                    ch_Back0_1_Sxyt1_1 += 1
                End If
                If ch_Back0_1_Sxyt1_1 >= 1 And ch_Back0_1_Sxyt1_1 <= 5 Then
                    ch_Back0_1_Sx1_1 += 6
                    ch_Back0_1_Sy1_1 += 6
                    ch_Back0_1_Sx1_2 -= 6
                    ch_Back0_1_Sy1_2 -= 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 6 And ch_Back0_1_Sxyt1_1 <= 10 Then
                    ch_Back0_1_Sx1_1 -= 6
                    ch_Back0_1_Sy1_1 -= 6
                    ch_Back0_1_Sx1_2 += 6
                    ch_Back0_1_Sy1_2 += 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 11 And ch_Back0_1_Sxyt1_1 <= 15 Then
                    ch_Back0_1_Sx1_1 -= 6
                    ch_Back0_1_Sy1_1 -= 6
                    ch_Back0_1_Sx1_2 += 6
                    ch_Back0_1_Sy1_2 += 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 16 And ch_Back0_1_Sxyt1_1 <= 20 Then
                    ch_Back0_1_Sx1_1 += 6
                    ch_Back0_1_Sy1_1 += 6
                    ch_Back0_1_Sx1_2 -= 6
                    ch_Back0_1_Sy1_2 -= 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 20 Then ch_Back0_1_Sxyt1_1 = 0
                If ch_Back0_1_BkfCt1_1 >= 0 And ch_Back0_1_BkfCt1_1 <= 20 Then
                    ch_Back0_1_BkfCt1_1 += 1
                End If
                If ch_Back0_1_BkfCt1_1 >= 1 And ch_Back0_1_BkfCt1_1 <= 10 Then
                    ch_Back0_1_BkfCnt1_1 += 1
                End If
                If ch_Back0_1_BkfCt1_1 >= 11 And ch_Back0_1_BkfCt1_1 <= 20 Then
                    ch_Back0_1_BkfCnt1_1 -= 1
                End If
                If ch_Back0_1_BkfCt1_1 >= 20 Then ch_Back0_1_BkfCt1_1 = 0
            End If
        End If


        ' First window for m_Back_No 5, ticks 8200 through 8300. It is the rise-then-drop path
        ' again.
        If m_Back_No = 5 Then
            'フェードアウト
            If m_GameTime = 8200 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ch_Back0_1_Py = B480 + 200
            End If
            If m_GameTime >= 8201 And m_GameTime <= 8240 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ch_Back0_1_Py -= 12
            End If
            If m_GameTime >= 8241 And m_GameTime <= 8250 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ch_Back0_1_Py -= 6
            End If
            If m_GameTime >= 8251 And m_GameTime <= 8300 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ' Returns Py to B480 + 260 by tick 8300.
                ch_Back0_1_Py += 12
            End If
            ' Cycle state carries over from any earlier window in this run.
            If m_GameTime >= 8200 And m_GameTime <= 8300 Then
                If ch_Back0_1_Sxyt1_1 >= 0 And ch_Back0_1_Sxyt1_1 <= 20 Then
                    ch_Back0_1_Sxyt1_1 += 1
                End If
                If ch_Back0_1_Sxyt1_1 >= 1 And ch_Back0_1_Sxyt1_1 <= 5 Then
                    ch_Back0_1_Sx1_1 += 6
                    ch_Back0_1_Sy1_1 += 6
                    ch_Back0_1_Sx1_2 -= 6
                    ch_Back0_1_Sy1_2 -= 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 6 And ch_Back0_1_Sxyt1_1 <= 10 Then
                    ch_Back0_1_Sx1_1 -= 6
                    ch_Back0_1_Sy1_1 -= 6
                    ch_Back0_1_Sx1_2 += 6
                    ch_Back0_1_Sy1_2 += 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 11 And ch_Back0_1_Sxyt1_1 <= 15 Then
                    ch_Back0_1_Sx1_1 -= 6
                    ch_Back0_1_Sy1_1 -= 6
                    ch_Back0_1_Sx1_2 += 6
                    ch_Back0_1_Sy1_2 += 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 16 And ch_Back0_1_Sxyt1_1 <= 20 Then
                    ch_Back0_1_Sx1_1 += 6
                    ch_Back0_1_Sy1_1 += 6
                    ch_Back0_1_Sx1_2 -= 6
                    ch_Back0_1_Sy1_2 -= 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 20 Then ch_Back0_1_Sxyt1_1 = 0
                If ch_Back0_1_BkfCt1_1 >= 0 And ch_Back0_1_BkfCt1_1 <= 20 Then
                    ch_Back0_1_BkfCt1_1 += 1
                End If
                If ch_Back0_1_BkfCt1_1 >= 1 And ch_Back0_1_BkfCt1_1 <= 10 Then
                    ch_Back0_1_BkfCnt1_1 += 1
                End If
                If ch_Back0_1_BkfCt1_1 >= 11 And ch_Back0_1_BkfCt1_1 <= 20 Then
                    ch_Back0_1_BkfCnt1_1 -= 1
                End If
                If ch_Back0_1_BkfCt1_1 >= 20 Then ch_Back0_1_BkfCt1_1 = 0
            End If
        End If

        ' Second window for m_Back_No 5, ticks 9900 through 10000, using the continuing-upward
        ' path.
        If m_Back_No = 5 Then
            'フェードアウト
            If m_GameTime = 9900 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ch_Back0_1_Py = B480 + 200
            End If
            If m_GameTime >= 9901 And m_GameTime <= 9940 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ch_Back0_1_Py -= 12
            End If
            If m_GameTime >= 9941 And m_GameTime <= 9950 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ch_Back0_1_Py -= 6
            End If
            If m_GameTime >= 9951 And m_GameTime <= 10000 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ' Ends Py at B480 - 940.
                ch_Back0_1_Py -= 12
            End If
            ' Same wobble and ramp cycles for the 101 ticks of this window.
            If m_GameTime >= 9900 And m_GameTime <= 10000 Then
                If ch_Back0_1_Sxyt1_1 >= 0 And ch_Back0_1_Sxyt1_1 <= 20 Then
                    ch_Back0_1_Sxyt1_1 += 1
                End If
                If ch_Back0_1_Sxyt1_1 >= 1 And ch_Back0_1_Sxyt1_1 <= 5 Then
                    ch_Back0_1_Sx1_1 += 6
                    ch_Back0_1_Sy1_1 += 6
                    ch_Back0_1_Sx1_2 -= 6
                    ch_Back0_1_Sy1_2 -= 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 6 And ch_Back0_1_Sxyt1_1 <= 10 Then
                    ch_Back0_1_Sx1_1 -= 6
                    ch_Back0_1_Sy1_1 -= 6
                    ch_Back0_1_Sx1_2 += 6
                    ch_Back0_1_Sy1_2 += 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 11 And ch_Back0_1_Sxyt1_1 <= 15 Then
                    ch_Back0_1_Sx1_1 -= 6
                    ch_Back0_1_Sy1_1 -= 6
                    ch_Back0_1_Sx1_2 += 6
                    ch_Back0_1_Sy1_2 += 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 16 And ch_Back0_1_Sxyt1_1 <= 20 Then
                    ch_Back0_1_Sx1_1 += 6
                    ch_Back0_1_Sy1_1 += 6
                    ch_Back0_1_Sx1_2 -= 6
                    ch_Back0_1_Sy1_2 -= 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 20 Then ch_Back0_1_Sxyt1_1 = 0
                If ch_Back0_1_BkfCt1_1 >= 0 And ch_Back0_1_BkfCt1_1 <= 20 Then
                    ch_Back0_1_BkfCt1_1 += 1
                End If
                If ch_Back0_1_BkfCt1_1 >= 1 And ch_Back0_1_BkfCt1_1 <= 10 Then
                    ch_Back0_1_BkfCnt1_1 += 1
                End If
                If ch_Back0_1_BkfCt1_1 >= 11 And ch_Back0_1_BkfCt1_1 <= 20 Then
                    ch_Back0_1_BkfCnt1_1 -= 1
                End If
                If ch_Back0_1_BkfCt1_1 >= 20 Then ch_Back0_1_BkfCt1_1 = 0
            End If
        End If

        ' The only window for m_Back_No 6, ticks 10200 through 10300. It uses the
        ' continuing-upward path rather than the drop.
        If m_Back_No = 6 Then
            'フェードアウト
            If m_GameTime = 10200 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ch_Back0_1_Py = B480 + 200
            End If
            ' Same 480-unit rise as every other window, over 40 ticks.
            If m_GameTime >= 10201 And m_GameTime <= 10240 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ch_Back0_1_Py -= 12
            End If
            If m_GameTime >= 10241 And m_GameTime <= 10250 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ch_Back0_1_Py -= 6
            End If
            If m_GameTime >= 10251 And m_GameTime <= 10300 Then
                ch_Back0_1_Px = (B270 - 240) / 2
                ' Keeps moving up by 600, leaving Py at B480 - 940 after tick 10300.
                ch_Back0_1_Py -= 12
            End If
            ' The cycles run one last time. After this window no block matches any m_GameTime for
            ' m_Back_No 6, so the fields keep their final values.
            If m_GameTime >= 10200 And m_GameTime <= 10300 Then
                If ch_Back0_1_Sxyt1_1 >= 0 And ch_Back0_1_Sxyt1_1 <= 20 Then
                    ch_Back0_1_Sxyt1_1 += 1
                End If
                If ch_Back0_1_Sxyt1_1 >= 1 And ch_Back0_1_Sxyt1_1 <= 5 Then
                    ch_Back0_1_Sx1_1 += 6
                    ch_Back0_1_Sy1_1 += 6
                    ch_Back0_1_Sx1_2 -= 6
                    ch_Back0_1_Sy1_2 -= 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 6 And ch_Back0_1_Sxyt1_1 <= 10 Then
                    ch_Back0_1_Sx1_1 -= 6
                    ch_Back0_1_Sy1_1 -= 6
                    ch_Back0_1_Sx1_2 += 6
                    ch_Back0_1_Sy1_2 += 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 11 And ch_Back0_1_Sxyt1_1 <= 15 Then
                    ch_Back0_1_Sx1_1 -= 6
                    ch_Back0_1_Sy1_1 -= 6
                    ch_Back0_1_Sx1_2 += 6
                    ch_Back0_1_Sy1_2 += 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 16 And ch_Back0_1_Sxyt1_1 <= 20 Then
                    ch_Back0_1_Sx1_1 += 6
                    ch_Back0_1_Sy1_1 += 6
                    ch_Back0_1_Sx1_2 -= 6
                    ch_Back0_1_Sy1_2 -= 6
                End If
                If ch_Back0_1_Sxyt1_1 >= 20 Then ch_Back0_1_Sxyt1_1 = 0
                If ch_Back0_1_BkfCt1_1 >= 0 And ch_Back0_1_BkfCt1_1 <= 20 Then
                    ch_Back0_1_BkfCt1_1 += 1
                End If
                If ch_Back0_1_BkfCt1_1 >= 1 And ch_Back0_1_BkfCt1_1 <= 10 Then
                    ch_Back0_1_BkfCnt1_1 += 1
                End If
                If ch_Back0_1_BkfCt1_1 >= 11 And ch_Back0_1_BkfCt1_1 <= 20 Then
                    ch_Back0_1_BkfCnt1_1 -= 1
                End If
                ' Wraps the ramp counter exactly as in the earlier windows.
                If ch_Back0_1_BkfCt1_1 >= 20 Then ch_Back0_1_BkfCt1_1 = 0
            End If
        End If


    End Sub

End Class
