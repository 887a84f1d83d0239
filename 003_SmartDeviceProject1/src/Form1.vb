Imports System.ComponentModel
Imports System.IO

Namespace SmartDeviceProject1
''' <summary>
''' The home screen and first of the readings screens. The controller link that would open
''' SerialPort1 and fill the readings is not part of these files.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' password_1 to password_8, one a line, beside the program.
    ''' </summary>
    Private Function password_file() As String
        Return Path.Combine(Path.GetDirectoryName(GetType(Form1).Assembly.Location), "passwords.txt")
    End Function

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.Text = version
        Me.Left = start_position_x
        Me.Top = start_position_y

        Dim passwords As String = password_file()
        If File.Exists(passwords) Then
            Dim saved As String() = File.ReadAllLines(passwords)
            password_1 = saved(0)
            password_2 = saved(1)
            password_3 = saved(2)
            password_4 = saved(3)
            password_5 = saved(4)
            password_6 = saved(5)
            password_7 = saved(6)
            password_8 = saved(7)
        End If
    End Sub

    Private Sub Form1_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        Form37.Show()
        Me.Hide()
        e.Cancel = True
    End Sub

    Public Sub save_passwords()
        File.WriteAllLines(password_file(), New String() {password_1, password_2, password_3, password_4, _
                                                          password_5, password_6, password_7, password_8})
    End Sub

    Public Sub CloseMySerialPort()
        If SerialPort1.IsOpen Then
            SerialPort1.Close()
        End If
    End Sub

    ''' <summary>
    ''' Steps forward through the readings screens, wrapping from the last back to this one.
    ''' </summary>
    Public Sub do_scroll()
        scroll_count = scroll_count + 1
        If scroll_count > 1 Then
            scroll_count = 0
        End If
        show_reading()
    End Sub

    ''' <summary>
    ''' Steps back through the readings screens, wrapping from this one to the last.
    ''' </summary>
    Public Sub do_scroll_minus()
        scroll_count = scroll_count - 1
        If scroll_count < 0 Then
            scroll_count = 1
        End If
        show_reading()
    End Sub

    ''' <summary>
    ''' scroll_count 0 is this screen, 1 is Form9.
    ''' </summary>
    Private Sub show_reading()
        If scroll_count = 0 Then
            Module1.scroll = False
            Me.Show()
            Form9.Hide()
        Else
            Form9.Show()
            Me.Hide()
        End If
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Module1.scroll = True
        scroll_count = 0
        do_scroll()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Form5.Show()
        Me.Hide()
    End Sub
End Class
End Namespace
