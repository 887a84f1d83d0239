' Shows one reading screen. A timer copies the shared pz2_calc_val into Label1 and shows or hides
' PictureBox7 from alarm_present. Picture-box clicks either return to Form1 or ask Form1 to
' scroll. Closing is intercepted, so this form is hidden and Form37 is shown, which keeps this
' instance alive for reuse. All state passes through Module1 fields.
Imports System.ComponentModel
Imports System.Drawing.Drawing2D
Namespace SmartDeviceProject1
Public Class Form9

    ''' <summary>
    ''' Clears scroll and resets screen_time to 0 before handing the display to Form1; PictureBox3
    ''' does exactly the same.
    ''' </summary>
    Private Sub PictureBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox1.Click
        Module1.scroll = False
        screen_time = 0
        Form1.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Setting e.Cancel stops the form from being disposed, so later Show calls on it still work.
    ''' </summary>
    Private Sub Form9_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        Form37.Show()
        Me.Hide()
        e.Cancel = True
    End Sub

    Private Sub Form9_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.GotFocus
        screen_showing = True
    End Sub


    Private Sub Form9_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = version
        Me.Left = start_position_x
        Me.Top = start_position_y
        
    End Sub


    Private Sub Label1_ParentChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        Module1.scroll = False
        screen_time = 0
        Form1.Show()
        Me.Hide()

    End Sub

    ''' <summary>
    ''' scroll is set True before each Form1 scroll call, both here and in PictureBox4_Click.
    ''' </summary>
    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        Module1.scroll = True
        Form1.do_scroll_minus()
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        If alarm_present = True Then
            PictureBox7.Visible = True
        Else
            PictureBox7.Visible = False

        End If
        ' The Decimal is converted to text implicitly, so the label follows the current culture's
        ' formatting with no fixed number of decimal places.
        Label1.Text = pz2_calc_val


    End Sub

    Private Sub PictureBox4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox4.Click
        Module1.scroll = True
        Form1.do_scroll()

    End Sub
End Class
End Namespace
