' Shows barcode scans and holds a Btrieve database client on one form. On activation it subscribes
' once to the shared scanner instance, whose OnScan results go to Label1, and builds the client
' from the host, port and name text boxes. The query and execute buttons send their text boxes'
' SQL through that client and keep the returned rows or affected-row count in fields. Enter, F1
' and F2 presses are echoed as character codes in message boxes.
Imports btScanLibNet
Imports btScanLibDefNet
Namespace SmartDeviceProject1
Public Class Form2

    Dim btScanLib As BtScanLib

    ''' <summary>
    ''' Set to this form whenever it loads or activates, so other code can reach the current
    ''' instance through the class.
    ''' </summary>
    Public Shared _form2 As Form2

    ''' <summary>
    ''' Guards registration so repeated activations attach OnScan only once; otherwise each scan
    ''' would run the handler several times.
    ''' </summary>
    Private scanHandler As Boolean = False
    Private keyPress As Boolean = False


    Private dbClient As BTClientLib.BtrieveDbClient
    Private queryRows As List(Of Dictionary(Of String, String))
    Private affected_rows As Integer

    Private DbPort As Integer
    Private DbHost As String
    Private DbName As String

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub form2()
        InitializeComponent()
    End Sub

    Private Sub Form2_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Activated, Me.Load
        _form2 = Me

    End Sub
    ''' <summary>
    ''' Called by the scanner library with each scanned value; the label keeps only the latest one.
    ''' </summary>
    Private Sub btScanLib_OnScan(ByVal result As String)
        Label1.Text = result

    End Sub
    Private Sub Form2_Activated(sender As Object, e As EventArgs) Handles Me.Activated

        If scanHandler = False Then
            btScanLib = BtScanLib.getInstance
            AddHandler btScanLib.OnScan, New BtScanLib.ScanEventHandler(AddressOf btScanLib_OnScan)
            scanHandler = True
            btScanLib.Debug = False
            btScanLib.Enable()
        End If

        DbName = txtDbName.Text
        DbHost = txtIpaddr.Text
        ' The client is rebuilt from the text boxes on every activation; with an empty or
        ' non-numeric port the last one is kept.
        If Int32.TryParse(txtPort.Text, DbPort) Then
            dbClient = New BTClientLib.BtrieveDbClient(DbHost, DbPort, DbName)
        End If

    End Sub

    Private Sub Form2_KeyDown(sender As Object, e As KeyEventArgs) Handles MyBase.KeyDown

        Dim pressKey As String = e.KeyCode.ToString()
        
        If e.KeyCode = Keys.Enter Then
            MessageBox.Show(Asc(vbCr).ToString(), "KeyDown ENT", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        ElseIf pressKey = "F1" Then
            MessageBox.Show(Asc("p").ToString(), "KeyDown F1", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        ElseIf pressKey = "F2" Then
            MessageBox.Show(Asc("q").ToString(), "KeyDown F2", MessageBoxButtons.OK, MessageBoxIcon.None, MessageBoxDefaultButton.Button1)
        End If

    End Sub

    Private Sub btnQuery_Click(sender As Object, e As EventArgs) Handles btnQuery.Click
        ' Rows come back as column-name-to-value dictionaries and replace any previous result.
        queryRows = dbClient.Query(txtSqlQuery.Text)
    End Sub

    Private Sub btnExecute_Click(sender As Object, e As EventArgs) Handles btnExecute.Click

        affected_rows = dbClient.Execute(txtSqlExecute.Text)


    End Sub
End Class
End Namespace
