Imports System.ComponentModel

' Pages that the navigation shows but whose content is not in these files. Each is empty; closing
' it shows Form37, as on every other page.
Namespace SmartDeviceProject1
Public Class Form24
    Inherits System.Windows.Forms.Form

    Private Sub Form24_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        Form37.Show()
        Me.Hide()
        e.Cancel = True
    End Sub
End Class

Public Class Form25
    Inherits System.Windows.Forms.Form

    Private Sub Form25_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        Form37.Show()
        Me.Hide()
        e.Cancel = True
    End Sub
End Class

Public Class Form26
    Inherits System.Windows.Forms.Form

    Private Sub Form26_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        Form37.Show()
        Me.Hide()
        e.Cancel = True
    End Sub
End Class

Public Class Form29
    Inherits System.Windows.Forms.Form

    Private Sub Form29_Closing(ByVal sender As Object, ByVal e As CancelEventArgs) Handles Me.Closing
        Form37.Show()
        Me.Hide()
        e.Cancel = True
    End Sub
End Class
End Namespace
