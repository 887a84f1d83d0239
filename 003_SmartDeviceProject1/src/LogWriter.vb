' Appends timestamped lines to log.txt beside the assembly's first module, through one lazily
' created shared instance. The string and array overloads open the file for appending, pass the
' text to the TextWriter overload, then flush and close; exceptions are swallowed so logging never
' interrupts callers. Disable stops writing only at the TextWriter step, after the file has been
' opened.
Imports System
Imports System.IO

Namespace SmartDeviceProject1
Public Class LogWriter

    Private Shared logWriter As LogWriter = Nothing
    Public Shared Disable As Boolean = False

    Public Shared Function getInstance() As LogWriter
        If logWriter Is Nothing Then
            logWriter = New LogWriter
        End If
        Return logWriter
    End Function

    Private m_exePath As String = String.Empty

    Private Sub New()
        m_exePath = Path.GetDirectoryName(Me.GetType().Assembly.GetModules()(0).FullyQualifiedName)
    End Sub
    Public Sub Log(logMessage As String)
        Try
            Using w As StreamWriter = File.AppendText(Me.m_exePath + "\log.txt")
                Me.Log(logMessage, w)

                ' Update the underlying file.
                w.Flush()
                w.Close()
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Public Sub Log(arry As String())
        Try
            Using w As StreamWriter = File.AppendText(Me.m_exePath + "\log.txt")
                Dim arryStr As String = "["
                Dim first As Boolean = True
                For Each a In arry
                    ' VB does not treat \n as an escape, so {"a","b"} becomes ["a"\n,"b"\n] on one
                    ' line.
                    arryStr += String.Format("{0}""{1}""\n", If(first, "", ","), a)
                    first = False
                Next
                arryStr += "]"

                Me.Log(arryStr, w)
                ' Update the underlying file.
                w.Flush()
                w.Close()
            End Using
        Catch ex As Exception
        End Try
    End Sub

    Public Sub Log(logMessage As String, txtWriter As TextWriter)
        If Disable Then Exit Sub
        Try
            ' Each entry is a 24-hour timestamp, a vertical bar, then the message.
            txtWriter.WriteLine("{0}| {1}", DateTime.Now.ToString("yyyy-MM-dd HH:mm:ss"), logMessage)
        Catch ex As Exception
        End Try
    End Sub
End Class
End Namespace
