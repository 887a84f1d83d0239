' Stand-in for the handheld's barcode scanner library (btScanLibNet). There is no scanner here: a
' code read by the device is delivered through Scan, which only tests call.
Namespace btScanLibNet
Public Class BtScanLib

    Private Shared instance As BtScanLib

    Public Delegate Sub ScanEventHandler(ByVal result As String)
    Public Event OnScan As ScanEventHandler

    Public Debug As Boolean
    Private enabled As Boolean

    Public Shared Function getInstance() As BtScanLib
        If instance Is Nothing Then
            instance = New BtScanLib
        End If
        Return instance
    End Function

    Public Sub Enable()
        enabled = True
    End Sub

    ''' <summary>
    ''' The device's side: the scanner has read code. Nothing is raised until Enable is called.
    ''' </summary>
    Public Sub Scan(ByVal code As String)
        If enabled Then RaiseEvent OnScan(code)
    End Sub
End Class
End Namespace
