Imports System.IO

Public Class LogWriterTests

    <Fact>
    Public Sub LogAppendsTimestampedLinesUnlessDisabled()
        ' The file is deleted first so it holds only this test's lines; File.Delete does nothing
        ' when the file is missing.
        Dim logFile As String = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "log.txt")
        File.Delete(logFile)
        Dim writer As LogWriter = LogWriter.getInstance()
        writer.Log("started")
        writer.Log(New String() {"a", "b"})
        ' Disable is shared, so Finally restores it even if Log throws, and later tests can log
        ' again.
        LogWriter.Disable = True
        Try
            writer.Log("hidden")
        Finally
            LogWriter.Disable = False
        End Try
        Dim lines As String() = File.ReadAllLines(logFile)
        Assert.Equal(2, lines.Length)
        Assert.Matches("^\d{4}-\d\d-\d\d \d\d:\d\d:\d\d\| started$", lines(0))
        Assert.EndsWith("| [""a""\n,""b""\n]", lines(1))
    End Sub
End Class
