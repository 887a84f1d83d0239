Namespace SmartDeviceProject1
''' <summary>
''' Implements a four-digit keypad screen. Each digit picture box raises the shared password_count
''' and writes its digit into the matching slot of password1..password4, while show_password shows
''' the count as asterisks in Label1..Label4. A delete box lowers the count. An enter box compares
''' the four slots with two stored codes and opens either a summary screen filled with formatted
''' times or a screen whose values are loaded first. All entry state lives in shared variables, so
''' each handler keeps password_count between 0 and 4, and closing is intercepted so the form is
''' hidden rather than disposed.
''' </summary>
Public Class Form5
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click

    End Sub
    ''' <summary>
    ''' Cancelling the close keeps this form instance alive for later Show calls, and Form37 is
    ''' shown before the hide so a screen stays visible.
    ''' </summary>
    Private Sub Form5_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Form37.Show()
        Me.Hide()
        e.Cancel = True
    End Sub

    Private Sub Form5_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Load
        ' Title and position come from shared settings, so this screen opens at the shared start
        ' position.
        Me.Text = version
        Me.Left = start_position_x
        Me.Top = start_position_y

        'password displays
        Label1.Text = " "
        Label2.Text = " "
        Label3.Text = " "
        Label4.Text = " "
        ' The four digit slots are cleared along with the count, so a fresh entry starts at
        ' position one.
        password_count = 0
        password1 = 0
        password2 = 0
        password3 = 0
        password4 = 0
    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' Leaving for Form1 resets the asterisks and count here because a hidden form's Load does
        ' not run again on the next Show; screen_time is also zeroed. The digit slots keep their
        ' values, but each one is overwritten as new digits are entered.
        Form1.Show()
        Label1.Text = " "
        Label2.Text = " "
        Label3.Text = " "
        Label4.Text = " "
        password_count = 0
        screen_time = 0
        Me.Hide()
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        ' The count is capped at 4, so once four digits are in, each further press overwrites
        ' password4 instead of extending the entry. For example, pressing 1, 2, 3, 4 and then 9
        ' leaves the slots as 1, 2, 3, 9.
        If (password_count < 4) Then
            password_count += 1
        End If
        ' The asterisks are refreshed before the slot is written. show_password reads only the
        ' count, so this order does not change what is displayed.
        show_password()
        ' The newly raised count picks the slot: count 1 writes password1, count 2 writes
        ' password2, and so on up to password4.
        If (password_count = 1) Then
            password1 = 9
        End If
        If (password_count = 2) Then
            password2 = 9
        End If
        If (password_count = 3) Then
            password3 = 9
        End If
        If (password_count = 4) Then
            password4 = 9
        End If

    End Sub
    ''' <summary>
    ''' Shows one asterisk per entered digit, filled left to right. A count outside 0 to 4 matches
    ''' no branch and leaves the labels unchanged.
    ''' </summary>
    Private Sub show_password()
        If (password_count = 0) Then
            Label1.Text = " "
            Label2.Text = " "
            Label3.Text = " "
            Label4.Text = " "
        ElseIf (password_count = 1) Then
            Label1.Text = "*"
            Label2.Text = " "
            Label3.Text = " "
            Label4.Text = " "
        ElseIf (password_count = 2) Then
            Label1.Text = "*"
            Label2.Text = "*"
            Label3.Text = " "
            Label4.Text = " "
        ElseIf (password_count = 3) Then
            Label1.Text = "*"
            Label2.Text = "*"
            Label3.Text = "*"
            Label4.Text = " "
        ElseIf (password_count = 4) Then
            Label1.Text = "*"
            Label2.Text = "*"
            Label3.Text = "*"
            Label4.Text = "*"
        End If
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        ' Deleting only lowers the count, stopping at 0. The removed digit stays in its slot until
        ' a later press at that position overwrites it, and the enter check never reads the slots
        ' while the count is below 4.
        If (password_count > 0) Then
            password_count -= 1
        End If
        show_password()
    End Sub

    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox8.Click
        ' Enter does nothing until exactly four digits are present.
        If password_count = 4 Then
            ' An entry matching password_5..password_8 fills Form36's labels with the current
            ' intensity, the full-on time and two on/off time pairs, then shows Form36.
            If password1 = password_5 And password2 = password_6 And password3 = password_7 And password4 = password_8 Then
                Form36.Label8.Text = intensity
                Form36.Label9.Text = full_on_time
                Dim hours As String
                ' Values below 10 get a leading zero so times read as two digits. For example, 7
                ' hours and 5 minutes become 07:05, and values of 10 or more are used as they are.
                If (on_time1_hours < 10) Then
                    hours = "0" & on_time1_hours
                Else
                    hours = on_time1_hours
                End If
                Dim minutes As String
                If (on_time1_minutes < 10) Then
                    minutes = "0" & on_time1_minutes
                Else
                    minutes = on_time1_minutes
                End If
                Form36.Label10.Text = hours & ":" & minutes

                ' The hours and minutes strings are reused for each of the remaining three times,
                ' so each pair must be fully reassigned before its label is set.
                If (off_time1_hours < 10) Then
                    hours = "0" & off_time1_hours
                Else
                    hours = off_time1_hours
                End If
                If (off_time1_minutes < 10) Then
                    minutes = "0" & off_time1_minutes
                Else
                    minutes = off_time1_minutes
                End If
                Form36.Label11.Text = hours & ":" & minutes

                If (on_time2_hours < 10) Then
                    hours = "0" & on_time2_hours
                Else
                    hours = on_time2_hours
                End If
                If (on_time2_minutes < 10) Then
                    minutes = "0" & on_time2_minutes
                Else
                    minutes = on_time2_minutes
                End If
                Form36.Label12.Text = hours & ":" & minutes

                If (off_time2_hours < 10) Then
                    hours = "0" & off_time2_hours
                Else
                    hours = off_time2_hours
                End If
                If (off_time2_minutes < 10) Then
                    minutes = "0" & off_time2_minutes
                Else
                    minutes = off_time2_minutes
                End If
                Form36.Label13.Text = hours & ":" & minutes
                Form36.Show()
                Me.Hide()
            End If
            ' This check runs whether or not the first one matched, so an entry equal to both
            ' stored codes shows both screens.
            If (password1 = password_1 And password2 = password_2 And password3 = password_3 And password4 = password_4) Then
                ' load_values is called before Show so that Form32 appears with its values already
                ' filled in.
                Form32.load_values()
                Form32.Show()
                Me.Hide()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Follows the same pattern as the digit-9 handler, entering the digit 8.
    ''' </summary>
    Private Sub PictureBox17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox17.Click
        If (password_count < 4) Then
            password_count += 1
        End If
        show_password()
        If (password_count = 1) Then
            password1 = 8
        End If
        If (password_count = 2) Then
            password2 = 8
        End If
        If (password_count = 3) Then
            password3 = 8
        End If
        If (password_count = 4) Then
            password4 = 8
        End If

    End Sub

    Private Sub PictureBox16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox16.Click
        If (password_count < 4) Then
            password_count += 1
        End If
        show_password()
        If (password_count = 1) Then
            password1 = 7
        End If
        If (password_count = 2) Then
            password2 = 7
        End If
        If (password_count = 3) Then
            password3 = 7
        End If
        If (password_count = 4) Then
            password4 = 7
        End If

    End Sub

    Private Sub PictureBox15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox15.Click
        If (password_count < 4) Then
            password_count += 1
        End If
        show_password()
        If (password_count = 1) Then
            password1 = 6
        End If
        If (password_count = 2) Then
            password2 = 6
        End If
        If (password_count = 3) Then
            password3 = 6
        End If
        If (password_count = 4) Then
            password4 = 6
        End If

    End Sub

    Private Sub PictureBox14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox14.Click
        If (password_count < 4) Then
            password_count += 1
        End If
        show_password()
        If (password_count = 1) Then
            password1 = 5
        End If
        If (password_count = 2) Then
            password2 = 5
        End If
        If (password_count = 3) Then
            password3 = 5
        End If
        If (password_count = 4) Then
            password4 = 5
        End If

    End Sub

    Private Sub PictureBox13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox13.Click
        If (password_count < 4) Then
            password_count += 1
        End If
        show_password()
        If (password_count = 1) Then
            password1 = 4
        End If
        If (password_count = 2) Then
            password2 = 4
        End If
        If (password_count = 3) Then
            password3 = 4
        End If
        If (password_count = 4) Then
            password4 = 4
        End If

    End Sub

    Private Sub PictureBox12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox12.Click
        If (password_count < 4) Then
            password_count += 1
        End If
        show_password()
        If (password_count = 1) Then
            password1 = 3
        End If
        If (password_count = 2) Then
            password2 = 3
        End If
        If (password_count = 3) Then
            password3 = 3
        End If
        If (password_count = 4) Then
            password4 = 3
        End If
    End Sub

    Private Sub PictureBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox11.Click
        If (password_count < 4) Then
            password_count += 1
        End If
        show_password()
        If (password_count = 1) Then
            password1 = 2
        End If
        If (password_count = 2) Then
            password2 = 2
        End If
        If (password_count = 3) Then
            password3 = 2
        End If
        If (password_count = 4) Then
            password4 = 2
        End If
    End Sub

    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox9.Click
        If (password_count < 4) Then
            password_count += 1
        End If
        show_password()
        If (password_count = 1) Then
            password1 = 1
        End If
        If (password_count = 2) Then
            password2 = 1
        End If
        If (password_count = 3) Then
            password3 = 1
        End If
        If (password_count = 4) Then
            password4 = 1
        End If
    End Sub

    ''' <summary>
    ''' Digit 0 writes 0 into its slot, the same value Load uses to clear the slots.
    ''' </summary>
    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        If (password_count < 4) Then
            password_count += 1
        End If
        show_password()
        If (password_count = 1) Then
            password1 = 0
        End If
        If (password_count = 2) Then
            password2 = 0
        End If
        If (password_count = 3) Then
            password3 = 0
        End If
        If (password_count = 4) Then
            password4 = 0
        End If
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Each tick copies the shared alarm_present flag onto PictureBox19's visibility, so the
        ' indicator follows the flag while the timer runs.
        If alarm_present = True Then
            PictureBox19.Visible = True
        Else
            PictureBox19.Visible = False
        End If
    End Sub

    Private Sub PictureBox18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox18.Click
        ' waiting_valid is raised and both password validity flags are cleared before Form38 is
        ' shown, so Form38 finds them in this state on entry. Unlike the Form1 path, this one
        ' leaves password_count and the asterisks as they were.
        waiting_valid = True
        password1_valid = False
        password2_valid = False
        Form38.Show()
        Me.Hide()
    End Sub
End Class
End Namespace
