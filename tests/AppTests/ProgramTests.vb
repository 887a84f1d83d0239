Imports My.MyProject

''' <summary>
''' The program as it starts and ends, and Form37, the screen a close request leads to.
''' </summary>
Public Class ProgramTests

    <Fact>
    Public Sub ProgramOpensOnForm1AndTheEngineerCodeOnForm37EndsIt()
        Dim home As Form = Nothing
        Dim opened As Boolean = False
        ' password_1 to password_4 make the engineer code 2580 that Form37 accepts.
        password_1 = 2
        password_2 = 5
        password_3 = 8
        password_4 = 0
        Ui.Run(Sub()
                   ' Main blocks until the main form is gone, so the checks run from a timer tick
                   ' inside its message loop.
                   Dim started As New Timer With {.Interval = 300}
                   AddHandler started.Tick, Sub()
                                                ' The timer is stopped first so the tick runs only
                                                ' once.
                                                started.Stop()
                                                home = Forms.Form1
                                                opened = My.MyProject.Application.ApplicationContext.MainForm Is home AndAlso home.Visible
                                                ' Close is cancelled and leads to Form37. The
                                                ' engineer code there disposes Form1, which ends
                                                ' Main and lets Ui.Run return.
                                                home.Close()
                                                Ui.Enter(Forms.Form37, "2580")
                                            End Sub
                   started.Start()
                   My.MyApplication.Main(New String() {})
               End Sub)
        ' These are asserted after Run, through the captured variables, because a failure inside
        ' the tick would not end Main's loop.
        Assert.True(opened)
        Assert.True(home.IsDisposed)
    End Sub

    <Fact>
    Public Sub WrongCodeOnForm37ClearsTheEntryAndReturnsHome()
        ' All zeros make 4650 a wrong code.
        password_1 = 0
        password_2 = 0
        password_3 = 0
        password_4 = 0
        Ui.Run(Sub()
                   ' Closing any page leads to Form37.
                   Forms.Form9.Show()
                   Forms.Form9.Close()
                   Dim leaving As Form37 = Forms.Form37
                   Assert.True(leaving.Visible)
                   ' A wrong code hides Form37, shows Form1, resets password_count and blanks the
                   ' entry.
                   Ui.Enter(leaving, "4650")
                   Assert.False(leaving.Visible)
                   Assert.True(Forms.Form1.Visible)
                   Assert.Equal(0, password_count)
                   Assert.Equal(" ", leaving.Label1.Text)
               End Sub)
    End Sub
End Class
