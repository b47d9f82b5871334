Namespace ClockDBDataSetTableAdapters

    ''' <summary>
    ''' Fills a table of the data set from the database, and writes its changes back, through the
    ''' Jet connection.
    ''' </summary>
    Public MustInherit Class TableAdapter(Of TTable As DataTable)
        Inherits System.ComponentModel.Component
        ''' <summary>
        ''' Starts with the connection string from My.Settings; FillDataSet replaces it before the
        ''' first Fill, so set it again before filling if the database moves.
        ''' </summary>
        Public Property Connection As New Jet.JetConnection With {.ConnectionString = My.Settings.ClockDBConnectionString}
        Public Property ClearBeforeFill As Boolean = True
        Public Function Fill(ByVal dataTable As TTable) As Integer
            ' With ClearBeforeFill off, fetched rows are added to the rows already in the table.
            If Me.ClearBeforeFill Then
                dataTable.Clear()
            End If
            ' The table's name goes along with the table, and the count returned here is passed
            ' back unchanged.
            Dim count As Integer = Me.Connection.Fill(dataTable.TableName, dataTable)
            ' Marks the loaded rows as unchanged, so a later Update sends only edits made after
            ' this fill.
            dataTable.AcceptChanges()
            Return count
        End Function
        Public Function Update(ByVal dataTable As TTable) As Integer
            Dim count As Integer = Me.Connection.Update(dataTable.TableName, dataTable)
            ' Rows count as unchanged once written, so the same edits are not sent twice.
            dataTable.AcceptChanges()
            Return count
        End Function
    End Class

    Partial Public Class EventsTBTableAdapter
        Inherits TableAdapter(Of ClockDBDataSet.EventsTBDataTable)
    End Class

    Partial Public Class ImagesTBTableAdapter
        Inherits TableAdapter(Of ClockDBDataSet.ImagesTBDataTable)
    End Class

End Namespace
