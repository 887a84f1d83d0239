Imports System.ComponentModel

Namespace SmartDeviceProject1
''' <summary>
''' The engineer's page of lighting values, reached from Form5 with the engineer password.
''' </summary>
Public Class Form32

    Private Sub Form32_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = version
        Me.Left = start_position_x
        Me.Top = start_position_y
    End Sub

    Private Sub Form32_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        Form37.Show()
        Me.Hide()
        e.Cancel = True
    End Sub

    ''' <summary>
    ''' Copies the shared lighting values into the boxes; Form5 calls it before showing this page.
    ''' </summary>
    Public Sub load_values()
        TextBox86.Text = intensity
        TextBox87.Text = full_on_time
        TextBox78.Text = on_time1_hours
        TextBox79.Text = on_time1_minutes
        TextBox81.Text = off_time1_hours
        TextBox80.Text = off_time1_minutes
        TextBox83.Text = on_time2_hours
        TextBox82.Text = on_time2_minutes
        TextBox85.Text = off_time2_hours
        TextBox84.Text = off_time2_minutes
    End Sub
End Class
End Namespace
