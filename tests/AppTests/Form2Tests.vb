Imports System.Reflection
Imports btScanLibNet
Imports My.MyProject

''' <summary>
''' Form2 against the PostgreSQL cluster that the test command starts on loopback, at PGPORT, with
''' the DEMODATA database of demodata.sql.
''' </summary>
Public Class Form2Tests

    ''' <summary>
    ''' Shows Form2 on this machine's server; the system raises Activated when it takes the screen.
    ''' </summary>
    Private Shared Function ShowOnTestServer() As Form2
        ' Default instances belong to the thread, so each Ui.Run gets a new Form2 whose boxes
        ' start from the designer's values.
        Dim screen As Form2 = Forms.Form2
        screen.txtIpaddr.Text = "127.0.0.1"
        ' If PGPORT is unset, GetEnvironmentVariable returns Nothing and the port box is left
        ' empty.
        screen.txtPort.Text = Environment.GetEnvironmentVariable("PGPORT")
        screen.Show()
        ' Both boxes are filled before Show and the raised activation, so anything the screen does
        ' when it is activated already sees the test server's address.
        Ui.Raise(screen, "OnActivated", EventArgs.Empty)
        Return screen
    End Function

    Private Shared Function Field(ByVal screen As Form2, ByVal name As String) As Object
        ' Reflection matches field names case by case even though VB does not, so a misspelt or
        ' renamed field returns Nothing and the GetValue call throws.
        Return GetType(Form2).GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(screen)
    End Function

    <Fact>
    Public Sub QueryAndExecuteReachTheDatabase()
        Ui.Run(Sub()
                   Dim screen As Form2 = ShowOnTestServer()
                   Ui.Tap(screen, "btnQuery")
                   Dim rows As List(Of Dictionary(Of String, String)) = Field(screen, "queryRows")
                   Assert.Equal(2, rows.Count)
                   Assert.Contains(rows, Function(row) row("student_id") = "100062607" AndAlso row("comments") = "none")

                   Ui.Tap(screen, "btnExecute")
                   Assert.Equal(1, Field(screen, "affected_rows"))
                   screen.txtSqlQuery.Text = "SELECT Comments FROM Billing WHERE Student_ID=100062607"
                   Ui.Tap(screen, "btnQuery")
                   rows = Field(screen, "queryRows")
                   ' Single throws unless the query returns exactly one row, so a second matching
                   ' row also fails the test.
                   Assert.Equal("test9", rows.Single()("comments"))

                   ' With the port box blank and the screen activated again, the query must still
                   ' reach the same data, so a blank port must not break the link.
                   screen.txtPort.Text = ""
                   Ui.Raise(screen, "OnActivated", EventArgs.Empty)
                   Ui.Tap(screen, "btnQuery")
                   rows = Field(screen, "queryRows")
                   Assert.Equal("test9", rows.Single()("comments"))
               End Sub)
    End Sub

    <Fact>
    Public Sub EachScanShowsItsCodeOnce()
        Ui.Run(Sub()
                   Dim screen As Form2 = ShowOnTestServer()
                   ' This is a second activation, so the screen must not subscribe to the scanner
                   ' twice; otherwise each code would be shown twice.
                   Ui.Raise(screen, "OnActivated", EventArgs.Empty)
                   Dim shown As New List(Of String)
                   ' Clearing Label1 after recording it makes a repeated identical text raise
                   ' TextChanged again, so a doubled delivery appears twice in shown.
                   AddHandler screen.Label1.TextChanged, Sub()
                                                             If screen.Label1.Text <> "" Then
                                                                 shown.Add(screen.Label1.Text)
                                                                 screen.Label1.Text = ""
                                                             End If
                                                         End Sub
                   ' BtScanLib raises OnScan only after Enable, so the codes appear only if Form2
                   ' enabled the shared scanner. The instance is a singleton that outlives each
                   ' screen.
                   BtScanLib.getInstance().Scan("4006381333931")
                   BtScanLib.getInstance().Scan("12345670")
                   Assert.Equal({"4006381333931", "12345670"}, shown)
               End Sub)
    End Sub
End Class
