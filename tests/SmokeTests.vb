Public Class SmokeTests
    <Fact>
    Public Sub ErrorLogAppends()
        ErrorLog.EntryToFile("smoke", TraceEventType.Information)
        Assert.Contains("smoke", IO.File.ReadAllText(ErrorLog.FilePath))
    End Sub
End Class
