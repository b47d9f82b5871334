''' <summary>
''' Appends entries to ErrorLog.txt in the user's application-data folder for this program.
''' </summary>
Public NotInheritable Class ErrorLog

    ''' <summary>
    ''' The private constructor means no instance is ever made; every member is Shared.
    ''' </summary>
    Private Sub New()
    End Sub

    Public Shared ReadOnly Property FilePath() As String
        Get
            Return IO.Path.Combine(My.Computer.FileSystem.SpecialDirectories.CurrentUserApplicationData, "ErrorLog.txt")
        End Get
    End Property

    Public Shared Sub ExceptionToFile(ByVal ex As Exception, ByVal eventType As TraceEventType)
        EntryToFile(ex.ToString(), eventType)
    End Sub

    Public Shared Sub EntryToFile(ByVal text As String, ByVal eventType As TraceEventType)
        ' CreateDirectory does nothing when the folder already exists, so the folder can be made
        ' sure of before every append.
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(FilePath))
        ' The "u" format writes the UTC time in sortable form ending in Z, and AppendAllText
        ' creates the file when it is missing.
        IO.File.AppendAllText(FilePath, String.Format("{0:u} {1}: {2}{3}", Date.UtcNow, eventType, text, Environment.NewLine))
    End Sub

End Class
