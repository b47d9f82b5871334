' Stand-in for the Jet 4.0 OLE DB provider (Windows only; Mono has no OleDb): keeps the
' database's tables in the file that the connection string's Data Source names.
Namespace Jet

    Public Class JetConnection
        Public Property ConnectionString As String
    End Class

End Namespace
