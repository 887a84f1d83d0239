' A settings screen for one lighting schedule. It edits shared values for intensity, full-on time
' and two on/off time pairs, and shows the times as HH:MM labels. Up and down image buttons change
' the values: percentages move by 1 within 0–100, and times move in 10-minute steps that wrap
' around midnight. A timer keeps the alarm icon and the first three labels in step with the shared
' values. Closing the form, or pressing a navigation image, hides this form and shows another, so
' the form instance and its state are reused rather than disposed.
Namespace SmartDeviceProject1
Public Class Form36
    ''' <summary>
    ''' Scratch strings for the zero-padded hour and minute. Every handler that uses them rewrites
    ''' both before building a label, so no value carries over between the different time pairs.
    ''' </summary>
    Dim hours As String
    Dim minutes As String
    ''' <summary>
    ''' Closing is cancelled, so the form is never destroyed by the close box. Form37 is shown
    ''' instead, and this instance stays hidden until something calls Show on it again.
    ''' </summary>
    Private Sub Form36_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles Me.Closing
        Form37.Show()
        Me.Hide()
        ' Without this the form would be disposed, and later Show calls on the same default
        ' instance would not return to it.
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Sets the caption and pins the window to the top-left corner. The shared start position is
    ''' reset to 0,0 first, so any earlier value is overwritten before it is applied.
    ''' </summary>
    Private Sub Form36_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        Me.Text = version
        start_position_x = 0
        start_position_y = 0
        Me.Left = start_position_x
        Me.Top = start_position_y

        ' Only intensity, full-on time and the first on-time are shown here. The other three time
        ' labels are filled only by their step buttons.
        Label8.Text = intensity
        Label9.Text = full_on_time
        ' Numbers below 10 get a leading "0" so the label always has two digits: 7 becomes "07",
        ' while 14 is converted to "14" as it stands.
        If on_time1_hours < 10 Then
            hours = "0" & on_time1_hours
        Else
            hours = on_time1_hours
        End If
        If on_time1_minutes < 10 Then
            minutes = "0" & on_time1_minutes
        Else
            minutes = on_time1_minutes
        End If
        ' With both operands already strings, + joins them, giving text such as "07:30".
        Label10.Text = hours + ":" + minutes
    End Sub

    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    Private Sub PictureBox2_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBox1_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)

    End Sub

    Private Sub Label1_ParentChanged(ByVal sender As Object, ByVal e As System.EventArgs)

    End Sub


    ''' <summary>
    ''' Calls Form32.load_values and clears screen_time before switching to Form1. The reset happens
    ''' before Show, so Form1 sees the cleared counter when it appears.
    ''' </summary>
    Private Sub PictureBox3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Form32.load_values()
        screen_time = 0
        Form1.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' The next screen depends on the shared zone count: Form24 when there are no zones, Form25 for
    ''' any other count, including negative values.
    ''' </summary>
    Private Sub PictureBox4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        If number_of_zones = 0 Then
            Form24.Show()
            Me.Hide()
        Else
            Form25.Show()
            Me.Hide()
        End If
    End Sub

    ''' <summary>
    ''' bioscreen_enabled is checked first in both branches, so Form29 wins whatever the zone count.
    ''' Only when it is off does the zone count choose between Form27 (zero zones) and Form26 (any
    ''' other count).
    ''' </summary>
    Private Sub PictureBox5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        If number_of_zones = 0 Then
            If bioscreen_enabled = True Then
                Form29.Show()
                Me.Hide()
            Else
                Form27.Show()
                Me.Hide()
            End If
        Else
            If bioscreen_enabled = True Then
                Form29.Show()
                Me.Hide()
            Else
                Form26.Show()
                Me.Hide()
            End If
        End If
    End Sub

    ''' <summary>
    ''' Lowers full-on time by 1 but stops at 0. Together with the matching up button, this keeps
    ''' the value within 0–100.
    ''' </summary>
    Private Sub PictureBox18_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox18.Click
        If full_on_time > 0 Then
            full_on_time = full_on_time - 1
            Label9.Text = full_on_time
        End If

    End Sub

    ''' <summary>
    ''' Raises full-on time by 1 up to a ceiling of 100. At 100 the click does nothing and the label
    ''' is left as it is.
    ''' </summary>
    Private Sub PictureBox13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox13.Click
        If full_on_time < 100 Then
            full_on_time = full_on_time + 1
            Label9.Text = full_on_time
        End If

    End Sub

    ''' <summary>
    ''' Raises intensity by 1 with a ceiling of 100. Its down button mirrors it with a floor of 0.
    ''' </summary>
    Private Sub PictureBox12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox12.Click
        If intensity < 100 Then
            intensity = intensity + 1
            Label8.Text = intensity
        End If
    End Sub

    ''' <summary>
    ''' Lowers intensity by 1, but never below 0.
    ''' </summary>
    Private Sub PictureBox17_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox17.Click
        If intensity > 0 Then
            intensity = intensity - 1
            Label8.Text = intensity
        End If
    End Sub

    ''' <summary>
    ''' Steps the first on-time forward to the next multiple of 10 minutes, then redraws Label10.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        ' Because of Or, each test reduces to the upper bound alone, and the ElseIf order supplies
        ' the lower bound. So 23 falls through to the "<= 29" branch and becomes 30, and any
        ' negative minute becomes 10. A minute above 59 matches no branch and is left unchanged.
        If on_time1_minutes = 0 Or on_time1_minutes <= 9 Then
            on_time1_minutes = 10
        ElseIf on_time1_minutes = 10 Or on_time1_minutes <= 19 Then
            on_time1_minutes = 20
        ElseIf on_time1_minutes = 20 Or on_time1_minutes <= 29 Then
            on_time1_minutes = 30
        ElseIf on_time1_minutes = 30 Or on_time1_minutes <= 39 Then
            on_time1_minutes = 40
        ElseIf on_time1_minutes = 40 Or on_time1_minutes <= 49 Then
            on_time1_minutes = 50
        ElseIf on_time1_minutes = 50 Or on_time1_minutes <= 59 Then
            on_time1_minutes = 0
            ' The hour wraps from 23 to 0, so 23:55 steps to 00:00.
            If on_time1_hours < 23 Then
                on_time1_hours = on_time1_hours + 1
            Else
                on_time1_hours = 0
            End If
        End If
        ' Repads both parts after the change, so a value like 9:00 is shown as "09:00".
        If on_time1_hours < 10 Then
            hours = "0" & on_time1_hours
        Else
            hours = on_time1_hours
        End If
        If on_time1_minutes < 10 Then
            minutes = "0" & on_time1_minutes
        Else
            minutes = on_time1_minutes
        End If
        Label10.Text = hours + ":" + minutes
    End Sub

    ''' <summary>
    ''' Steps the first on-time back. Minutes from 10 to 59 drop to the multiple of 10 below their
    ''' band's start: 20 gives 10, and 25 also gives 10.
    ''' </summary>
    Private Sub PictureBox2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click
        ' Minutes 0–9 borrow from the hour and become :50. The hour wraps from 0 to 23, so 00:05
        ' becomes 23:50.
        If on_time1_minutes = 0 Or on_time1_minutes <= 9 Then
            on_time1_minutes = 50
            If on_time1_hours > 0 Then
                on_time1_hours = on_time1_hours - 1
            Else
                on_time1_hours = 23
            End If
        ElseIf on_time1_minutes = 10 Or on_time1_minutes <= 19 Then
            on_time1_minutes = 0
        ElseIf on_time1_minutes = 20 Or on_time1_minutes <= 29 Then
            on_time1_minutes = 10
        ElseIf on_time1_minutes = 30 Or on_time1_minutes <= 39 Then
            on_time1_minutes = 20
        ElseIf on_time1_minutes = 40 Or on_time1_minutes <= 49 Then
            on_time1_minutes = 30
        ElseIf on_time1_minutes = 50 Or on_time1_minutes <= 59 Then
            on_time1_minutes = 40
        End If
        If on_time1_hours < 10 Then
            hours = "0" & on_time1_hours
        Else
            hours = on_time1_hours
        End If
        If on_time1_minutes < 10 Then
            minutes = "0" & on_time1_minutes
        Else
            minutes = on_time1_minutes
        End If
        Label10.Text = hours + ":" + minutes
    End Sub

    ''' <summary>
    ''' Same forward step as the first on-time, applied to the first off-time and shown in Label11.
    ''' For example, 08:47 steps to 08:50, and 08:52 steps to 09:00.
    ''' </summary>
    Private Sub PictureBox8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox8.Click
        If off_time1_minutes = 0 Or off_time1_minutes <= 9 Then
            off_time1_minutes = 10
        ElseIf off_time1_minutes = 10 Or off_time1_minutes <= 19 Then
            off_time1_minutes = 20
        ElseIf off_time1_minutes = 20 Or off_time1_minutes <= 29 Then
            off_time1_minutes = 30
        ElseIf off_time1_minutes = 30 Or off_time1_minutes <= 39 Then
            off_time1_minutes = 40
        ElseIf off_time1_minutes = 40 Or off_time1_minutes <= 49 Then
            off_time1_minutes = 50
        ElseIf off_time1_minutes = 50 Or off_time1_minutes <= 59 Then
            off_time1_minutes = 0
            If off_time1_hours < 23 Then
                off_time1_hours = off_time1_hours + 1
            Else
                off_time1_hours = 0
            End If
        End If
        If off_time1_hours < 10 Then
            hours = "0" & off_time1_hours
        Else
            hours = off_time1_hours
        End If
        If off_time1_minutes < 10 Then
            minutes = "0" & off_time1_minutes
        Else
            minutes = off_time1_minutes
        End If
        Label11.Text = hours + ":" + minutes
    End Sub

    ''' <summary>
    ''' Backward step for the first off-time, drawn into Label11. For example, 00:00 steps to 23:50,
    ''' and 08:30 steps to 08:20.
    ''' </summary>
    Private Sub PictureBox14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox14.Click
        If off_time1_minutes = 0 Or off_time1_minutes <= 9 Then
            off_time1_minutes = 50
            If off_time1_hours > 0 Then
                off_time1_hours = off_time1_hours - 1
            Else
                off_time1_hours = 23
            End If
        ElseIf off_time1_minutes = 10 Or off_time1_minutes <= 19 Then
            off_time1_minutes = 0
        ElseIf off_time1_minutes = 20 Or off_time1_minutes <= 29 Then
            off_time1_minutes = 10
        ElseIf off_time1_minutes = 30 Or off_time1_minutes <= 39 Then
            off_time1_minutes = 20
        ElseIf off_time1_minutes = 40 Or off_time1_minutes <= 49 Then
            off_time1_minutes = 30
        ElseIf off_time1_minutes = 50 Or off_time1_minutes <= 59 Then
            off_time1_minutes = 40
        End If
        If off_time1_hours < 10 Then
            hours = "0" & off_time1_hours
        Else
            hours = off_time1_hours
        End If
        If off_time1_minutes < 10 Then
            minutes = "0" & off_time1_minutes
        Else
            minutes = off_time1_minutes
        End If
        Label11.Text = hours + ":" + minutes
    End Sub

    ''' <summary>
    ''' Forward 10-minute step for the second on-time, drawn into Label12. The hour wraps from 23 to
    ''' 0.
    ''' </summary>
    Private Sub PictureBox9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox9.Click
        If on_time2_minutes = 0 Or on_time2_minutes <= 9 Then
            on_time2_minutes = 10
        ElseIf on_time2_minutes = 10 Or on_time2_minutes <= 19 Then
            on_time2_minutes = 20
        ElseIf on_time2_minutes = 20 Or on_time2_minutes <= 29 Then
            on_time2_minutes = 30
        ElseIf on_time2_minutes = 30 Or on_time2_minutes <= 39 Then
            on_time2_minutes = 40
        ElseIf on_time2_minutes = 40 Or on_time2_minutes <= 49 Then
            on_time2_minutes = 50
        ElseIf on_time2_minutes = 50 Or on_time2_minutes <= 59 Then
            on_time2_minutes = 0
            If on_time2_hours < 23 Then
                on_time2_hours = on_time2_hours + 1
            Else
                on_time2_hours = 0
            End If
        End If
        If on_time2_hours < 10 Then
            hours = "0" & on_time2_hours
        Else
            hours = on_time2_hours
        End If
        If on_time2_minutes < 10 Then
            minutes = "0" & on_time2_minutes
        Else
            minutes = on_time2_minutes
        End If
        Label12.Text = hours + ":" + minutes
    End Sub

    ''' <summary>
    ''' Backward step for the second on-time, drawn into Label12. Minutes 0–9 borrow from the hour,
    ''' which wraps from 0 to 23.
    ''' </summary>
    Private Sub PictureBox15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox15.Click
        If on_time2_minutes = 0 Or on_time2_minutes <= 9 Then
            on_time2_minutes = 50
            If on_time2_hours > 0 Then
                on_time2_hours = on_time2_hours - 1
            Else
                on_time2_hours = 23
            End If
        ElseIf on_time2_minutes = 10 Or on_time2_minutes <= 19 Then
            on_time2_minutes = 0
        ElseIf on_time2_minutes = 20 Or on_time2_minutes <= 29 Then
            on_time2_minutes = 10
        ElseIf on_time2_minutes = 30 Or on_time2_minutes <= 39 Then
            on_time2_minutes = 20
        ElseIf on_time2_minutes = 40 Or on_time2_minutes <= 49 Then
            on_time2_minutes = 30
        ElseIf on_time2_minutes = 50 Or on_time2_minutes <= 59 Then
            on_time2_minutes = 40
        End If
        If on_time2_hours < 10 Then
            hours = "0" & on_time2_hours
        Else
            hours = on_time2_hours
        End If
        If on_time2_minutes < 10 Then
            minutes = "0" & on_time2_minutes
        Else
            minutes = on_time2_minutes
        End If
        Label12.Text = hours + ":" + minutes
    End Sub

    ''' <summary>
    ''' Forward 10-minute step for the second off-time, drawn into Label13.
    ''' </summary>
    Private Sub PictureBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox11.Click
        If off_time2_minutes = 0 Or off_time2_minutes <= 9 Then
            off_time2_minutes = 10
        ElseIf off_time2_minutes = 10 Or off_time2_minutes <= 19 Then
            off_time2_minutes = 20
        ElseIf off_time2_minutes = 20 Or off_time2_minutes <= 29 Then
            off_time2_minutes = 30
        ElseIf off_time2_minutes = 30 Or off_time2_minutes <= 39 Then
            off_time2_minutes = 40
        ElseIf off_time2_minutes = 40 Or off_time2_minutes <= 49 Then
            off_time2_minutes = 50
        ElseIf off_time2_minutes = 50 Or off_time2_minutes <= 59 Then
            off_time2_minutes = 0
            If off_time2_hours < 23 Then
                off_time2_hours = off_time2_hours + 1
            Else
                off_time2_hours = 0
            End If
        End If
        If off_time2_hours < 10 Then
            hours = "0" & off_time2_hours
        Else
            hours = off_time2_hours
        End If
        If off_time2_minutes < 10 Then
            minutes = "0" & off_time2_minutes
        Else
            minutes = off_time2_minutes
        End If
        Label13.Text = hours + ":" + minutes
    End Sub

    ''' <summary>
    ''' Backward step for the second off-time, drawn into Label13. It uses the same band rules as
    ''' the other down buttons.
    ''' </summary>
    Private Sub PictureBox16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox16.Click
        If off_time2_minutes = 0 Or off_time2_minutes <= 9 Then
            off_time2_minutes = 50
            If off_time2_hours > 0 Then
                off_time2_hours = off_time2_hours - 1
            Else
                off_time2_hours = 23
            End If
        ElseIf off_time2_minutes = 10 Or off_time2_minutes <= 19 Then
            off_time2_minutes = 0
        ElseIf off_time2_minutes = 20 Or off_time2_minutes <= 29 Then
            off_time2_minutes = 10
        ElseIf off_time2_minutes = 30 Or off_time2_minutes <= 39 Then
            off_time2_minutes = 20
        ElseIf off_time2_minutes = 40 Or off_time2_minutes <= 49 Then
            off_time2_minutes = 30
        ElseIf off_time2_minutes = 50 Or off_time2_minutes <= 59 Then
            off_time2_minutes = 40
        End If
        If off_time2_hours < 10 Then
            hours = "0" & off_time2_hours
        Else
            hours = off_time2_hours
        End If
        If off_time2_minutes < 10 Then
            minutes = "0" & off_time2_minutes
        Else
            minutes = off_time2_minutes
        End If
        Label13.Text = hours + ":" + minutes
    End Sub

    ''' <summary>
    ''' Runs on each timer interval. It shows or hides the alarm icon to match the shared alarm
    ''' flag, then redraws the first three labels from the shared values.
    ''' </summary>
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If alarm_present Then
            PictureBox19.Visible = True
        Else
            PictureBox19.Visible = False
        End If

        ' These labels are rewritten on every tick, so changes made to the shared values elsewhere
        ' appear here without a reload. Labels 11–13 are not refreshed here.
        Label8.Text = intensity
        Label9.Text = full_on_time
        If on_time1_hours < 10 Then
            hours = "0" & on_time1_hours
        Else
            hours = on_time1_hours
        End If
        If on_time1_minutes < 10 Then
            minutes = "0" & on_time1_minutes
        Else
            minutes = on_time1_minutes
        End If
        Label10.Text = hours + ":" + minutes
    End Sub
End Class
End Namespace
