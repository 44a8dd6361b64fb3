<Assembly: Apartment(Threading.ApartmentState.STA)>

''' <summary>
''' Drives Form1 as the program does: New, then Show (which runs Form1_Load), then its own
''' handlers, raised by reflection where they are Private.
''' </summary>
Friend Module Game

    Function Start() As Form1
        Environment.CurrentDirectory = TestContext.CurrentContext.TestDirectory
        Dim f As New Form1()
        f.Show()
        Return f
    End Function

    Sub Tick(ByVal f As Form1, Optional ByVal n As Integer = 1)
        For i As Integer = 1 To n
            Run(f, "Timer1_Tick", f, EventArgs.Empty)
        Next
    End Sub

    ''' <summary>Ticks until m_GameTime reaches time.</summary>
    Sub TickTo(ByVal f As Form1, ByVal time As Integer)
        While f.m_GameTime < time
            Tick(f)
        End While
    End Sub

    Sub Press(ByVal f As Form1, ByVal key As Keys)
        Run(f, "Form1_KeyDown", f, New KeyEventArgs(key))
    End Sub

    Sub Release(ByVal f As Form1, ByVal key As Keys)
        Run(f, "Form1_KeyUp", f, New KeyEventArgs(key))
    End Sub

    Function Frame(ByVal f As Form1) As Bitmap
        Return CType(f.picOnScreen1.Image, Bitmap)
    End Function

    ''' <summary>Calls one of Form1's Private routines.</summary>
    Sub Run(ByVal f As Form1, ByVal name As String, ByVal ParamArray args() As Object)
        GetType(Form1).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, args)
    End Sub

End Module

''' <summary>Each test starts the game afresh and closes it after.</summary>
Public MustInherit Class GameFixture

    Protected f As Form1

    <SetUp>
    Public Sub StartGame()
        f = Game.Start()
    End Sub

    <TearDown>
    Public Sub CloseGame()
        f.Close()
        f.Dispose()
    End Sub

End Class
