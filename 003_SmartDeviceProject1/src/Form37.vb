Imports System.Windows.Forms
Imports System.ComponentModel


Namespace SmartDeviceProject1
''' <summary>
''' Runs a four-digit code entry screen. Ten picture boxes each enter one digit, one removes the
''' last digit, one clears the entry and returns to Form1, and one checks the code. Entered digits
''' live in the shared variables password1 to password4, with password_count as the number entered
''' so far, and show_password mirrors that count as asterisks in Label1 to Label4. A match against
''' password_1 to password_4 closes Form1's serial port and disposes Form1 to Form36, Form38 and
''' this form, while a mismatch resets the entry and shows Form1 again. A timer shows PictureBox19
''' while alarm_present is True.
''' </summary>
Public Class Form37
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox8.Click
        ' All four digits must equal their stored counterparts in position, so the order of entry
        ' matters. For example, stored 1,2,3,4 accepts the sequence 1,2,3,4 but not 4,3,2,1. Digit
        ' slots that were not entered since the last reset still hold 0 and are compared as such.
        If password1 = password_1 And password2 = password_2 And password3 = password_3 And password4 = password_4 Then
            ' The serial port owned by Form1 is closed before Form1 is disposed, so the port is
            ' released while its owner still exists.
            Form1.CloseMySerialPort()
            Form1.Dispose()
            Form2.Dispose()
            Form3.Dispose()
            Form4.Dispose()
            Form5.Dispose()
            Form6.Dispose()
            Form7.Dispose()
            Form8.Dispose()
            Form9.Dispose()
            Form10.Dispose()
            Form11.Dispose()
            Form12.Dispose()
            Form13.Dispose()
            Form14.Dispose()
            Form15.Dispose()
            Form16.Dispose()
            Form17.Dispose()
            Form18.Dispose()
            Form19.Dispose()
            Form20.Dispose()
            Form21.Dispose()
            Form22.Dispose()
            Form23.Dispose()
            Form24.Dispose()
            Form25.Dispose()
            Form26.Dispose()
            Form27.Dispose()
            Form28.Dispose()
            Form29.Dispose()
            Form30.Dispose()
            Form31.Dispose()
            Form32.Dispose()
            Form33.Dispose()
            Form34.Dispose()
            Form35.Dispose()
            Form36.Dispose()
            Form38.Dispose()
            ' This form is disposed last, after every other form, because this handler is still
            ' running on it.
            Me.Dispose()
            Me.Close()

        Else
            ' On a wrong code, the masks, the count and all four digits are cleared, so the next
            ' attempt starts from an empty entry. This is the same reset that PictureBox2
            ' performs.
            Label1.Text = " "
            Label2.Text = " "
            Label3.Text = " "
            Label4.Text = " "
            password_count = 0
            password1 = 0
            password2 = 0
            password3 = 0
            password4 = 0
            Me.Hide()
            ' screen_time is a shared counter that is set back to 0 each time this screen hands
            ' control back to Form1, here and in PictureBox2_Click.
            screen_time = 0
            Form1.Show()
        End If


    End Sub

    ''' <summary>
    ''' Shows one asterisk per entered digit, filling the labels from left to right. For example,
    ''' password_count 2 gives "*", "*", " ", " ". The digits themselves are never shown.
    ''' </summary>
    Private Sub show_password()

        ' Only the values 0 to 4 are handled, and any other count leaves the labels as they were.
        ' The entry handlers keep password_count within 0 to 4 by clamping it at both ends.
        If password_count = 0 Then
            Label1.Text = " "
            Label2.Text = " "
            Label3.Text = " "
            Label4.Text = " "
        ElseIf password_count = 1 Then
            Label1.Text = "*"
            Label2.Text = " "
            Label3.Text = " "
            Label4.Text = " "
        ElseIf password_count = 2 Then
            Label1.Text = "*"
            Label2.Text = "*"
            Label3.Text = " "
            Label4.Text = " "
        ElseIf password_count = 3 Then
            Label1.Text = "*"
            Label2.Text = "*"
            Label3.Text = "*"
            Label4.Text = " "
        ElseIf password_count = 4 Then
            Label1.Text = "*"
            Label2.Text = "*"
            Label3.Text = "*"
            Label4.Text = "*"
        End If

    End Sub


    ''' <summary>
    ''' Every close request that raises Closing is cancelled. This screen therefore leaves view
    ''' through Hide in the reset paths, or through Dispose after a correct code.
    ''' </summary>
    Private Sub Form37_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Each load places the form at the shared start position and titles it with version. It also
    ''' clears any digits left over from an earlier entry, so a freshly created form always starts
    ''' with an empty code.
    ''' </summary>
    Private Sub Form37_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = version
        Me.Left = start_position_x
        Me.Top = start_position_y
        Label1.Text = " "
        Label2.Text = " "
        Label3.Text = " "
        Label4.Text = " "
        password_count = 0
        password1 = 0
        password2 = 0
        password3 = 0
        password4 = 0
    End Sub

    Private Sub PictureBox5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click

        ' Backspace only lowers the count and leaves the old digit in its slot. The next digit
        ' press raises the count again and overwrites that same slot. For example, at count 3,
        ' backspace gives 2, and the next press writes password3.
        If password_count > 0 Then
            password_count = password_count - 1
        End If
        show_password()

    End Sub

    ''' <summary>
    ''' Each digit handler follows the same pattern: raise the count (stopping at 4), redraw the
    ''' masks, then store the digit in the slot numbered by the new count. This button stores 0.
    ''' </summary>
    Private Sub PictureBox7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        If password_count < 4 Then
            password_count = password_count + 1
        End If

        show_password()
        ' The slot is chosen after the increment, so the first press (count 0 to 1) fills
        ' password1. Once four digits are entered the count stays at 4, and further presses keep
        ' overwriting password4.
        If password_count = 1 Then
            password1 = 0
        End If
        If password_count = 2 Then
            password2 = 0
        End If
        If password_count = 3 Then
            password3 = 0
        End If
        If password_count = 4 Then
            password4 = 0
        End If
    End Sub

    ''' <summary>
    ''' Same pattern as PictureBox7, storing the digit 1.
    ''' </summary>
    Private Sub PictureBox9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox9.Click
        If password_count < 4 Then
            password_count = password_count + 1
        End If

        show_password()
        If password_count = 1 Then
            password1 = 1
        End If
        If password_count = 2 Then
            password2 = 1
        End If
        If password_count = 3 Then
            password3 = 1
        End If
        If password_count = 4 Then
            password4 = 1
        End If
    End Sub

    ''' <summary>
    ''' Same pattern, storing 2. PictureBox12 to PictureBox17 continue the sequence with 3 to 8.
    ''' </summary>
    Private Sub PictureBox11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox11.Click
        If password_count < 4 Then
            password_count = password_count + 1
        End If

        show_password()
        If password_count = 1 Then
            password1 = 2
        End If
        If password_count = 2 Then
            password2 = 2
        End If
        If password_count = 3 Then
            password3 = 2
        End If
        If password_count = 4 Then
            password4 = 2
        End If
    End Sub

    Private Sub PictureBox12_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox12.Click
        If password_count < 4 Then
            password_count = password_count + 1
        End If

        show_password()
        If password_count = 1 Then
            password1 = 3
        End If
        If password_count = 2 Then
            password2 = 3
        End If
        If password_count = 3 Then
            password3 = 3
        End If
        If password_count = 4 Then
            password4 = 3
        End If
    End Sub

    Private Sub PictureBox13_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox13.Click
        If password_count < 4 Then
            password_count = password_count + 1
        End If

        show_password()
        If password_count = 1 Then
            password1 = 4
        End If
        If password_count = 2 Then
            password2 = 4
        End If
        If password_count = 3 Then
            password3 = 4
        End If
        If password_count = 4 Then
            password4 = 4
        End If
    End Sub

    Private Sub PictureBox14_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox14.Click
        If password_count < 4 Then
            password_count = password_count + 1
        End If

        show_password()
        If password_count = 1 Then
            password1 = 5
        End If
        If password_count = 2 Then
            password2 = 5
        End If
        If password_count = 3 Then
            password3 = 5
        End If
        If password_count = 4 Then
            password4 = 5
        End If
    End Sub

    Private Sub PictureBox15_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox15.Click
        If password_count < 4 Then
            password_count = password_count + 1
        End If

        show_password()
        If password_count = 1 Then
            password1 = 6
        End If
        If password_count = 2 Then
            password2 = 6
        End If
        If password_count = 3 Then
            password3 = 6
        End If
        If password_count = 4 Then
            password4 = 6
        End If
    End Sub

    Private Sub PictureBox16_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox16.Click
        If password_count < 4 Then
            password_count = password_count + 1
        End If

        show_password()
        If password_count = 1 Then
            password1 = 7
        End If
        If password_count = 2 Then
            password2 = 7
        End If
        If password_count = 3 Then
            password3 = 7
        End If
        If password_count = 4 Then
            password4 = 7
        End If
    End Sub

    Private Sub PictureBox17_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox17.Click
        If password_count < 4 Then
            password_count = password_count + 1
        End If

        show_password()
        If password_count = 1 Then
            password1 = 8
        End If
        If password_count = 2 Then
            password2 = 8
        End If
        If password_count = 3 Then
            password3 = 8
        End If
        If password_count = 4 Then
            password4 = 8
        End If
    End Sub

    ''' <summary>
    ''' Despite its lower number, PictureBox4 enters the digit 9, completing the set of ten digit
    ''' buttons.
    ''' </summary>
    Private Sub PictureBox4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        If password_count < 4 Then
            password_count = password_count + 1
        End If

        show_password()
        If password_count = 1 Then
            password1 = 9
        End If
        If password_count = 2 Then
            password2 = 9
        End If
        If password_count = 3 Then
            password3 = 9
        End If
        If password_count = 4 Then
            password4 = 9
        End If
    End Sub

    ''' <summary>
    ''' The timer polls the shared alarm_present flag and matches PictureBox19's visibility to it.
    ''' The indicator therefore follows alarm changes made elsewhere while this screen is open.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick

        If alarm_present = True Then
            PictureBox19.Visible = True
        Else
            PictureBox19.Visible = False
        End If

    End Sub

    ''' <summary>
    ''' Cancels the entry without checking it. The labels, count and digits are cleared exactly as
    ''' after a wrong code, then the form hides and Form1 is shown.
    ''' </summary>
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Label1.Text = " "
        Label2.Text = " "
        Label3.Text = " "
        Label4.Text = " "
        password_count = 0
        password1 = 0
        password2 = 0
        password3 = 0
        password4 = 0
        Me.Hide()
        screen_time = 0
        Form1.Show()
    End Sub
End Class
End Namespace
