Imports System.IO
Imports My.MyProject

''' <summary>
''' password_1 to password_4 are the engineer's, password_5 to password_8 the user's.
''' </summary>
Public Class PasswordTests

    ''' <summary>
    ''' The arrays are in typed order: after 2468 is entered as a new engineer code, password_1 to
    ''' password_4 read back 2, 4, 6, 8.
    ''' </summary>
    Private Shared Sub SetPasswords(ByVal engineer As Integer(), ByVal user As Integer())
        password_1 = engineer(0)
        password_2 = engineer(1)
        password_3 = engineer(2)
        password_4 = engineer(3)
        password_5 = user(0)
        password_6 = user(1)
        password_7 = user(2)
        password_8 = user(3)
    End Sub

    <Fact>
    Public Sub Form5OpensForm36ForTheUserAndForm32ForTheEngineer()
        ' The engineer code is 5678 and the user code is 1234.
        SetPasswords({5, 6, 7, 8}, {1, 2, 3, 4})
        intensity = 42
        on_time1_hours = 6
        on_time1_minutes = 0
        off_time2_hours = 18
        off_time2_minutes = 30
        Ui.Run(Sub()
                   Forms.Form1.Show()
                   Ui.Tap(Forms.Form1, "Button2")
                   Dim settings As Form5 = Forms.Form5
                   Assert.True(settings.Visible)

                   ' A wrong code opens neither page and keeps its digits. One PictureBox5 tap
                   ' blanks Label4 but leaves Label3 starred, so four taps clear the whole entry.
                   Ui.Enter(settings, "9999")
                   Assert.True(settings.Visible)
                   Assert.False(Forms.Form36.Visible)
                   Assert.False(Forms.Form32.Visible)
                   Ui.Tap(settings, "PictureBox5")
                   Assert.Equal(" ", settings.Label4.Text)
                   Assert.Equal("*", settings.Label3.Text)
                   For i As Integer = 1 To 3
                       Ui.Tap(settings, "PictureBox5")
                   Next

                   ' The user code opens Form36 with the current values: Label10 pads on_time1 as
                   ' 06:00, and Label13 shows off_time2 as 18:30.
                   Ui.Enter(settings, "1234")
                   Assert.True(Forms.Form36.Visible)
                   Assert.False(settings.Visible)
                   Assert.False(Forms.Form32.Visible)
                   Assert.Equal("42", Forms.Form36.Label8.Text)
                   Assert.Equal("06:00", Forms.Form36.Label10.Text)
                   Assert.Equal("18:30", Forms.Form36.Label13.Text)

                   ' Form5 is shown again because the user code hid it.
                   settings.Show()
                   ' 4650 matches neither code, so Form32 stays hidden until 5678. The entry is
                   ' cleared with four taps before each code.
                   For Each code As String In {"4650", "5678"}
                       Assert.False(Forms.Form32.Visible)
                       For i As Integer = 1 To 4
                           Ui.Tap(settings, "PictureBox5")
                       Next
                       Ui.Enter(settings, code)
                   Next
                   Assert.True(Forms.Form32.Visible)
                   Assert.Equal("42", Forms.Form32.TextBox86.Text)
                   ' Form32's boxes get the bare numbers, so 6 is not padded the way Form36 shows
                   ' 06:00.
                   Assert.Equal("6", Forms.Form32.TextBox78.Text)
                   Assert.Equal("30", Forms.Form32.TextBox84.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Form38StoresANewPasswordThatANewForm1ReadsBack()
        SetPasswords({5, 6, 7, 8}, {1, 2, 3, 4})
        Try
            Ui.Run(Sub()
                       Dim change As Form38 = Forms.Form38
                       Forms.Form5.Show()
                       Ui.Tap(Forms.Form5, "PictureBox18")
                       Assert.True(change.Visible)
                       ' 4650 matches neither current code, so the prompt stays unchanged and
                       ' PictureBox2 leaves the screen.
                       Ui.Enter(change, "4650")
                       Assert.Equal("ENTER CURRENT PASSWORD", change.Label5.Text)
                       Ui.Tap(change, "PictureBox2")
                       Forms.Form5.Show()
                       Ui.Tap(Forms.Form5, "PictureBox18")
                       ' The engineer's current code moves Form38 on to the new-code prompt. 2468
                       ' then replaces password_1 to password_4 and returns to Form1.
                       Ui.Enter(change, "5678")
                       Assert.Equal("ENTER NEW PASSWORD", change.Label5.Text)
                       Ui.Enter(change, "2468")
                       Assert.True(Forms.Form1.Visible)
                       Assert.False(change.Visible)

                       Forms.Form5.Show()
                       Ui.Tap(Forms.Form5, "PictureBox18")
                       ' The user's current code 1234 leads to a new user code, 9753, which
                       ' replaces password_5 to password_8.
                       Ui.Enter(change, "1234")
                       Ui.Enter(change, "9753")
                       Assert.Equal({2, 4, 6, 8}, {password_1, password_2, password_3, password_4})
                       Assert.Equal({9, 7, 5, 3}, {password_5, password_6, password_7, password_8})

                       ' The values are zeroed and Form1 disposed, because its Closing cancels
                       ' Close. The next Forms.Form1 is a new instance whose Load can only get the
                       ' codes back from the file.
                       SetPasswords({0, 0, 0, 0}, {0, 0, 0, 0})
                       Forms.Form1.Dispose()
                       Forms.Form1.Show()
                       Assert.Equal({2, 4, 6, 8, 9, 7, 5, 3}, {password_1, password_2, password_3, password_4,
                                                                password_5, password_6, password_7, password_8})
                   End Sub)
        Finally
            File.Delete(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "passwords.txt"))
        End Try
    End Sub
End Class
