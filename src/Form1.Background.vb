' Advances a background layer's vertical position on each call, resets it to zero at game time
' 200, and wraps it back to zero once it reaches 480.
Partial Public Class Form1
    Inherits Form

    'BACK1_1
    'END BACK1_1

    Private Sub MoveBack1_1()
        If m_GameTime = 200 Then
            ch_Back1_1_Px = 0
            ch_Back1_1_Py = 0
        End If

        ' From game time 4001 to 6000 the step is 10 instead of 2, so the layer scrolls five times
        ' faster.
        If m_GameTime >= 4001 And m_GameTime <= 6000 Then
            ch_Back1_1_Dx = 0
            ch_Back1_1_Dy = 10
            ch_Back1_1_Px = 0
            ch_Back1_1_Py = ch_Back1_1_Py + ch_Back1_1_Dy
            If ch_Back1_1_Py >= 480 Then ch_Back1_1_Py = 0
        Else
            ch_Back1_1_Dx = 0
            ch_Back1_1_Dy = 2
            ch_Back1_1_Px = 0
            ch_Back1_1_Py = ch_Back1_1_Py + ch_Back1_1_Dy
            If ch_Back1_1_Py >= 480 Then ch_Back1_1_Py = 0
        End If
    End Sub

End Class
