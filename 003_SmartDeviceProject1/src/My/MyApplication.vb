Namespace My
    ''' <summary>
    ''' The application framework starts the program on the home screen, and it ends when that
    ''' screen is disposed.
    ''' </summary>
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.SmartDeviceProject1.Form1
        End Sub
    End Class
End Namespace
