Namespace SmartDeviceProject1
Public Class Form38
    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox8_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox9_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox15_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox16_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    
    Private Sub PictureBox17_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox11_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox12_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox13_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox14_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Starts with all four digit slots blank. The labels are set to a single space, which is the
    ''' same "nothing typed" marker used everywhere else in this form.
    ''' </summary>
    Private Sub Form38_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Label1.Text = " "
        Label2.Text = " "
        Label3.Text = " "
        Label4.Text = " "
    End Sub

    ''' <summary>
    ''' Cancel. Clears the display, the entry count, the typed digits and screen_time, then returns
    ''' to Form1 without comparing or saving anything.
    ''' </summary>
    Private Sub PictureBox2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        Label1.Text = " "
        Label2.Text = " "
        Label3.Text = " "
        Label4.Text = " "
        password_count = 0
        password1 = 0
        password2 = 0
        password3 = 0
        password4 = 0
        screen_time = 0
        Form1.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Keypad digit 7. Every digit handler follows the same steps: raise password_count by one,
    ''' capped at 4; write the digit into the slot that the new count points to; then redraw. The
    ''' cap means that once four digits are in, each further press overwrites password4. For
    ''' example, with a count of 4, pressing 7 leaves the count at 4 and sets password4 = 7.
    ''' </summary>
    Private Sub PictureBox16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox16.Click
        If password_count < 4 Then
            password_count = password_count + 1
        End If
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
        ' While a new password is being chosen (either valid flag set), the typed digits are shown
        ' in the clear. Otherwise each typed position shows as an asterisk.
        If password1_valid Or password2_valid Then
            show_password_all()
        Else
            show_password()
        End If

    End Sub

    ''' <summary>
    ''' Masked redraw. The only input is password_count, so the labels reveal how many digits have
    ''' been typed, never which ones. A count of 2 gives "*", "*", " ", " ". Counts outside 0 to 4
    ''' match no branch and leave the labels as they were.
    ''' </summary>
    Private Sub show_password()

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
    ''' Clear redraw. It shows the first password_count digits and blanks the rest. Because the
    ''' count gates the display, a digit that is still stored but lies past the count, for example
    ''' after a backspace, is not shown.
    ''' </summary>
    Private Sub show_password_all()

        If password_count = 0 Then
            Label1.Text = " "
            Label2.Text = " "
            Label3.Text = " "
            Label4.Text = " "
        ElseIf password_count = 1 Then
            ' The Integer is put into a String property by implicit conversion, so password1 = 7
            ' shows as "7".
            Label1.Text = password1
            Label2.Text = " "
            Label3.Text = " "
            Label4.Text = " "
        ElseIf password_count = 2 Then
            Label1.Text = password1
            Label2.Text = password2
            Label3.Text = " "
            Label4.Text = " "
        ElseIf password_count = 3 Then
            Label1.Text = password1
            Label2.Text = password2
            Label3.Text = password3
            Label4.Text = " "
        ElseIf password_count = 4 Then
            Label1.Text = password1
            Label2.Text = password2
            Label3.Text = password3
            Label4.Text = password4
        End If

    End Sub
    
    ''' <summary>
    ''' Keypad digit 8. Same steps as the 7 handler.
    ''' </summary>
    Private Sub PictureBox17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox17.Click
        If password_count < 4 Then
            password_count = password_count + 1
        End If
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
        If password1_valid Or password2_valid Then
            show_password_all()
        Else
            show_password()
        End If
    End Sub

    ''' <summary>
    ''' Keypad digit 9. Same steps as the 7 handler.
    ''' </summary>
    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        If password_count < 4 Then
            password_count = password_count + 1
        End If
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
        If password1_valid Or password2_valid Then
            show_password_all()
        Else
            show_password()
        End If
    End Sub

    ''' <summary>
    ''' Keypad digit 4. Same steps as the 7 handler.
    ''' </summary>
    Private Sub PictureBox13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox13.Click
        If password_count < 4 Then
            password_count = password_count + 1
        End If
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
        If password1_valid Or password2_valid Then
            show_password_all()
        Else
            show_password()
        End If
    End Sub

    ''' <summary>
    ''' Keypad digit 5. Same steps as the 7 handler.
    ''' </summary>
    Private Sub PictureBox14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox14.Click
        If password_count < 4 Then
            password_count = password_count + 1
        End If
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
        If password1_valid Or password2_valid Then
            show_password_all()
        Else
            show_password()
        End If
    End Sub

    ''' <summary>
    ''' Keypad digit 6. Same steps as the 7 handler.
    ''' </summary>
    Private Sub PictureBox15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox15.Click
        If password_count < 4 Then
            password_count = password_count + 1
        End If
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
        If password1_valid Or password2_valid Then
            show_password_all()
        Else
            show_password()
        End If
    End Sub

    ''' <summary>
    ''' Keypad digit 1. Same steps as the 7 handler.
    ''' </summary>
    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox9.Click
        If password_count < 4 Then
            password_count = password_count + 1
        End If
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
        If password1_valid Or password2_valid Then
            show_password_all()
        Else
            show_password()
        End If
    End Sub

    ''' <summary>
    ''' Keypad digit 2. Same steps as the 7 handler.
    ''' </summary>
    Private Sub PictureBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox11.Click
        If password_count < 4 Then
            password_count = password_count + 1
        End If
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
        If password1_valid Or password2_valid Then
            show_password_all()
        Else
            show_password()
        End If
    End Sub

    ''' <summary>
    ''' Keypad digit 3. Same steps as the 7 handler.
    ''' </summary>
    Private Sub PictureBox12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox12.Click
        If password_count < 4 Then
            password_count = password_count + 1
        End If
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
        If password1_valid Or password2_valid Then
            show_password_all()
        Else
            show_password()
        End If
    End Sub

    ''' <summary>
    ''' Backspace. It only lowers the count, with a floor of 0; the digit in the dropped slot is not
    ''' cleared. If 3 digits are in and you press backspace and then 5, the count goes 3 to 2 to 3
    ''' and password3 is overwritten with 5, so the stale value is never used for the position being
    ''' typed.
    ''' </summary>
    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        If password_count > 0 Then
            password_count = password_count - 1
        End If
        If password1_valid Or password2_valid Then
            show_password_all()
        Else
            show_password()
        End If
    End Sub

    ''' <summary>
    ''' Keypad digit 0. Same steps as the 7 handler. Because 0 is also the reset value, a slot
    ''' holding 0 looks the same whether it was typed or cleared.
    ''' </summary>
    Private Sub PictureBox7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox7.Click
        If password_count < 4 Then
            password_count = password_count + 1
        End If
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
        If password1_valid Or password2_valid Then
            show_password_all()
        Else
            show_password()
        End If
    End Sub

    ''' <summary>
    ''' Enter. It works in two stages, chosen by waiting_valid. In the first stage the typed code
    ''' must match one of the two stored codes; a match picks which code will be replaced. In the
    ''' second stage the newly typed code is written into the chosen stored code and saved.
    ''' </summary>
    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox8.Click
        ' waiting_valid is cleared before the comparison. If the comparison fails it is set back
        ' to True, so only a matching code moves the form into the second stage.
        If waiting_valid = True Then
            waiting_valid = False
            ' All four slots are compared whatever the count is. Positions that were not typed
            ' still hold 0 from the last reset, or a value left behind by a backspace.
            If password1 = password_1 And password2 = password_2 And password3 = password_3 And password4 = password_4 Then
                Label5.Text = "ENTER NEW PASSWORD"
                ' Exactly one of the two valid flags is set. This both picks the slot that will be
                ' saved and switches the redraw to clear digits.
                password1_valid = True
                password2_valid = False
                Label1.Text = " "
                Label2.Text = " "
                Label3.Text = " "
                Label4.Text = " "
                password_count = 0
                password1 = 0
                password2 = 0
                password3 = 0
                password4 = 0
                ' Exit Sub stops the code below from treating this same press as the confirmation
                ' of a new password.
                Exit Sub
            ElseIf password1 = password_5 And password2 = password_6 And password3 = password_7 And password4 = password_8 Then
                Label5.Text = "ENTER NEW PASSWORD"
                password2_valid = True
                password1_valid = False
                Label1.Text = " "
                Label2.Text = " "
                Label3.Text = " "
                Label4.Text = " "
                password_count = 0
                password1 = 0
                password2 = 0
                password3 = 0
                password4 = 0
                Exit Sub
            Else
                waiting_valid = True
                password_count = 0
                password1 = 0
                password2 = 0
                password3 = 0
                password4 = 0
                show_password()
                Exit Sub
            End If
        End If
        
        ' Second stage. The four typed slots are copied into the chosen stored code, then
        ' Form1.save_passwords is called. The copy must happen first so the save sees the new
        ' values. If neither flag is set, nothing is stored.
        If password1_valid = True Then
            password_1 = password1
            password_2 = password2
            password_3 = password3
            password_4 = password4
            'save password
            Form1.save_passwords()
        ElseIf password2_valid = True Then
            password_5 = password1
            password_6 = password2
            password_7 = password3
            password_8 = password4
            'save password
            Form1.save_passwords()
        End If

        ' Whether or not anything was saved, the entry state and screen_time are reset and control
        ' goes back to Form1. This matches the cancel path, so both exits leave the same clean
        ' state.
        Label1.Text = " "
        Label2.Text = " "
        Label3.Text = " "
        Label4.Text = " "
        
        password_count = 0
        
        password1 = 0
        password2 = 0
        password3 = 0
        password4 = 0
        screen_time = 0
        Form1.Show()
        Me.Hide()

    End Sub

End Class
End Namespace
