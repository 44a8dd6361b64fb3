' Handles the form's keyboard and mouse input: arrow and Space key releases, plus clicks that
' cycle the picture's layout and the form's border style. Releasing a key zeroes the matching
' motion or shot fields, which the rest of the class reads. Which fields an arrow key clears
' depends on the layout step igs1_1 set by clicks on picOnScreen1. The click handlers keep their
' counters igs1_1 and iwfs1_1 in the class, so each click continues the cycle from where the last
' one stopped.
Option Explicit On

Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    '自機


    Private Sub Form1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Me.KeyUp
        ' Only key releases are handled here, so letting go of a key stops movement on that axis
        ' or ends firing.
        Select Case e.KeyCode

            Case Keys.Up
                ' Steps 6 to 8 are the layouts wider than tall, so there Up clears the same fields
                ' that Left clears in the other layouts.
                If igs1_1 >= 6 And igs1_1 <= 8 Then
                    ch_Jiki1_1_Dx = 0
                    ch_Jiki1_1_Sx1_2 = -1
                    If ch_Jiki1_1_Sx1_2 <= 0 Then
                        ch_Jiki1_1_Sx1_2 = 0
                    End If
                    ch_Jiki1_1_Sy1_2 = -1
                    If ch_Jiki1_1_Sy1_2 <= 0 Then
                        ch_Jiki1_1_Sy1_2 = 0
                    End If
                Else
                    ch_Jiki1_1_Dy = 0

                End If

            ' In steps 6 to 8, Down clears the same fields as Right in the other layouts;
            ' otherwise it clears only Dy.
            Case Keys.Down
                If igs1_1 >= 6 And igs1_1 <= 8 Then
                    ch_Jiki1_1_Dx = 0
                    ch_Jiki1_1_Sx1_1 = -1
                    If ch_Jiki1_1_Sx1_1 <= 0 Then
                        ch_Jiki1_1_Sx1_1 = 0
                    End If
                    ch_Jiki1_1_Sy1_1 = -1
                    If ch_Jiki1_1_Sy1_1 <= 0 Then
                        ch_Jiki1_1_Sy1_1 = 0
                    End If
                Else
                    ch_Jiki1_1_Dy = 0

                End If

            ' In steps 6 to 8, Left and Right clear only Dy, as Up and Down do in the other
            ' layouts.
            Case Keys.Left
                If igs1_1 >= 6 And igs1_1 <= 8 Then
                    ch_Jiki1_1_Dy = 0
                Else
                    ch_Jiki1_1_Dx = 0
                    ch_Jiki1_1_Sx1_2 = -1
                    If ch_Jiki1_1_Sx1_2 <= 0 Then
                        ch_Jiki1_1_Sx1_2 = 0
                    End If
                    ch_Jiki1_1_Sy1_2 = -1
                    If ch_Jiki1_1_Sy1_2 <= 0 Then
                        ch_Jiki1_1_Sy1_2 = 0
                    End If
                End If

            Case Keys.Right
                If igs1_1 >= 6 And igs1_1 <= 8 Then
                    ch_Jiki1_1_Dy = 0
                Else
                    ch_Jiki1_1_Dx = 0
                    ch_Jiki1_1_Sx1_1 = -1
                    If ch_Jiki1_1_Sx1_1 <= 0 Then
                        ch_Jiki1_1_Sx1_1 = 0
                    End If
                    ch_Jiki1_1_Sy1_1 = -1
                    If ch_Jiki1_1_Sy1_1 <= 0 Then
                        ch_Jiki1_1_Sy1_1 = 0
                    End If
                End If

            ' Releasing Space zeroes the shot field, so firing lasts only while the key is held.
            Case Keys.Space
                ch_Jiki1_1_Shot1_1_Py_Ft = 0
        End Select
    End Sub


    Private Sub picOnScreen1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picOnScreen1.Click
        ' The counter is raised before the checks, so the click applies the next step's layout,
        ' e.g. 2 becomes 3 and gives 432 by 768 at (467, 0).
        igs1_1 = igs1_1 + 1
        ' Step 0 is reached only after the counter was set back to -1, and it puts the picture at
        ' the top-left corner.
        If igs1_1 = 0 Then
            picOnScreen1.Location = New System.Drawing.Point(0, 0)
            picOnScreen1.Size = New System.Drawing.Size(270, 480)
        End If
        ' Only step 1 also moves the whole form to the screen origin.
        If igs1_1 = 1 Then
            Me.Location = New System.Drawing.Point(0, 0)
            picOnScreen1.Location = New System.Drawing.Point(548, 144)
            picOnScreen1.Size = New System.Drawing.Size(270, 480)
        End If
        ' Steps 1 to 5 are 9:16 sizes, e.g. 270/480 = 0.5625.
        If igs1_1 = 2 Then
            picOnScreen1.Location = New System.Drawing.Point(503, 64)
            picOnScreen1.Size = New System.Drawing.Size(360, 640)
        End If
        If igs1_1 = 3 Then
            picOnScreen1.Location = New System.Drawing.Point(467, 0)
            picOnScreen1.Size = New System.Drawing.Size(432, 768)
        End If
        If igs1_1 = 4 Then
            picOnScreen1.Location = New System.Drawing.Point(383, 0)
            picOnScreen1.Size = New System.Drawing.Size(600, 1067)
        End If
        If igs1_1 = 5 Then
            picOnScreen1.Location = New System.Drawing.Point(548, 144)
            picOnScreen1.Size = New System.Drawing.Size(270, 480)
        End If
        ' Steps 6 to 8 swap width and height, e.g. 480 by 270, which is the range the key handler
        ' tests.
        If igs1_1 = 6 Then
            picOnScreen1.Location = New System.Drawing.Point(440, 264)
            picOnScreen1.Size = New System.Drawing.Size(480, 270)
        End If
        If igs1_1 = 7 Then
            picOnScreen1.Location = New System.Drawing.Point(365, 184)
            picOnScreen1.Size = New System.Drawing.Size(640, 360)
        End If
        If igs1_1 = 8 Then
            picOnScreen1.Location = New System.Drawing.Point(0, -1)
            picOnScreen1.Size = New System.Drawing.Size(1369, 776)
        End If
        ' Step 9 applies no layout, so the picture keeps step 8's size until the next click raises
        ' -1 to 0.
        If igs1_1 >= 9 Then
            igs1_1 = -1
        End If
    End Sub


    Private Sub Form1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Click
        ' Successive clicks give None, Sizable, None, then a reset to 0 that leaves None in place,
        ' so the cycle repeats from 1.
        iwfs1_1 = iwfs1_1 + 1
        If iwfs1_1 = 1 Then
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        End If
        If iwfs1_1 = 2 Then
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Sizable
        End If
        If iwfs1_1 = 3 Then
            Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        End If
        If iwfs1_1 >= 4 Then
            iwfs1_1 = 0
        End If
    End Sub

End Class
