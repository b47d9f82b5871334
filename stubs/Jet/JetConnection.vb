' Stand-in for the Jet 4.0 OLE DB provider (Microsoft.Jet.OLEDB.4.0), which exists on Windows only:
' under Mono even New OleDbConnection fails with "OleDb is not implemented". It keeps the database's
' tables in the file that the connection string's Data Source names, as a DataSet written with its
' schema (DataSet.WriteXml / ReadXml).
Namespace Jet

    Public Class JetConnection

        Public Property ConnectionString As String

        ''' <summary>
        ''' The database file: Data Source of the connection string, with |DataDirectory| expanded.
        ''' </summary>
        Public ReadOnly Property DataSource() As String
            Get
                Dim builder As New Data.Common.DbConnectionStringBuilder()
                builder.ConnectionString = Me.ConnectionString
                Dim path As String = CType(builder("Data Source"), String)
                Dim dataDirectory As String = CType(AppDomain.CurrentDomain.GetData("DataDirectory"), String)
                If dataDirectory Is Nothing Then
                    dataDirectory = AppDomain.CurrentDomain.BaseDirectory
                End If
                Return path.Replace("|DataDirectory|", dataDirectory.TrimEnd("\"c, "/"c))
            End Get
        End Property

        ''' <summary>
        ''' Loads the stored rows of the table tableName into dataTable; returns their count.
        ''' </summary>
        Public Function Fill(ByVal tableName As String, ByVal dataTable As DataTable) As Integer
            Dim stored As DataTable = Me.ReadDatabase().Tables(tableName)
            If stored Is Nothing Then
                Return 0
            End If
            For Each row As DataRow In stored.Rows
                dataTable.LoadDataRow(row.ItemArray, True)
            Next
            Return stored.Rows.Count
        End Function

        ''' <summary>
        ''' Writes the added, changed and deleted rows of dataTable to the table tableName; returns
        ''' their count. A new row of a table with an auto-increment key gets the next free key.
        ''' </summary>
        Public Function Update(ByVal tableName As String, ByVal dataTable As DataTable) As Integer
            Dim database As DataSet = Me.ReadDatabase()
            Dim stored As DataTable = database.Tables(tableName)
            If stored Is Nothing Then
                stored = dataTable.Clone()
                stored.TableName = tableName
                database.Tables.Add(stored)
            End If
            Dim key As DataColumn = dataTable.PrimaryKey(0)
            Dim count As Integer = 0

            For Each row As DataRow In dataTable.Select("", "", DataViewRowState.Deleted)
                stored.Rows.Find(row(key, DataRowVersion.Original)).Delete()
                count += 1
            Next
            For Each row As DataRow In dataTable.Select("", "", DataViewRowState.ModifiedCurrent)
                stored.Rows.Find(row(key, DataRowVersion.Original)).ItemArray = row.ItemArray
                count += 1
            Next
            For Each row As DataRow In dataTable.Select("", "", DataViewRowState.Added)
                If key.AutoIncrement Then
                    ' The next free key: one past the largest stored key, skipping the keys that
                    ' other rows in memory hold.
                    Dim nextId As Integer = 1
                    For Each storedRow As DataRow In stored.Rows
                        If storedRow.RowState <> DataRowState.Deleted Then
                            nextId = Math.Max(nextId, CInt(storedRow(key.ColumnName)) + 1)
                        End If
                    Next
                    Dim other As DataRow = dataTable.Rows.Find(nextId)
                    While other IsNot Nothing AndAlso other IsNot row
                        nextId += 1
                        other = dataTable.Rows.Find(nextId)
                    End While
                    row(key) = nextId
                End If
                stored.Rows.Add(row.ItemArray)
                count += 1
            Next

            Dim path As String = Me.DataSource
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
            database.AcceptChanges()
            database.WriteXml(path, XmlWriteMode.WriteSchema)
            Return count
        End Function

        ''' <summary>
        ''' The stored tables; none when the file does not exist yet.
        ''' </summary>
        Private Function ReadDatabase() As DataSet
            Dim database As New DataSet("Database")
            If IO.File.Exists(Me.DataSource) Then
                database.ReadXml(Me.DataSource, XmlReadMode.ReadSchema)
            End If
            Return database
        End Function

    End Class

End Namespace
