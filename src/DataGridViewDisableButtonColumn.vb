''' <summary>
''' A button column whose cells can be drawn as disabled: the column uses
''' DataGridViewDisableButtonCell as its cell template, and each cell's own Enabled flag chooses
''' between the normal button painting and a greyed button with grey text.
''' </summary>
Public Class DataGridViewDisableButtonColumn
    Inherits DataGridViewButtonColumn

    Public Sub New()
        Me.CellTemplate = New DataGridViewDisableButtonCell()
    End Sub

End Class

Public Class DataGridViewDisableButtonCell
    Inherits DataGridViewButtonCell

    ''' <summary>
    ''' Per cell and True by default; within this class only Paint reads it.
    ''' </summary>
    Public Property Enabled As Boolean = True

    Public Overrides Function Clone() As Object
        ' The base copy does not know about Enabled, so it is copied over by hand on the next
        ' line.
        Dim cell As DataGridViewDisableButtonCell = CType(MyBase.Clone(), DataGridViewDisableButtonCell)
        cell.Enabled = Me.Enabled
        Return cell
    End Function

    Protected Overrides Sub Paint(ByVal graphics As Graphics, ByVal clipBounds As Rectangle, ByVal cellBounds As Rectangle, ByVal rowIndex As Integer, ByVal elementState As DataGridViewElementStates, ByVal value As Object, ByVal formattedValue As Object, ByVal errorText As String, ByVal cellStyle As DataGridViewCellStyle, ByVal advancedBorderStyle As DataGridViewAdvancedBorderStyle, ByVal paintParts As DataGridViewPaintParts)
        If Me.Enabled Then
            MyBase.Paint(graphics, clipBounds, cellBounds, rowIndex, elementState, value, formattedValue, errorText, cellStyle, advancedBorderStyle, paintParts)
            Return
        End If
        ' A disabled cell: background, border, then a greyed button with greyed text.
        Using backBrush As New SolidBrush(cellStyle.BackColor)
            graphics.FillRectangle(backBrush, cellBounds)
        End Using
        Me.PaintBorder(graphics, clipBounds, cellBounds, cellStyle, advancedBorderStyle)
        ' BorderWidths holds the left, top, right and bottom widths in X, Y, Width and Height. For
        ' example, a 100 x 20 cell at (0, 0) with widths 0, 0, 1, 1 gives a button area of (0, 0,
        ' 99, 19).
        Dim borderWidths As Rectangle = Me.BorderWidths(advancedBorderStyle)
        Dim buttonArea As New Rectangle(cellBounds.X + borderWidths.X, cellBounds.Y + borderWidths.Y, cellBounds.Width - borderWidths.X - borderWidths.Width, cellBounds.Height - borderWidths.Y - borderWidths.Height)
        ButtonRenderer.DrawButton(graphics, buttonArea, VisualStyles.PushButtonState.Disabled)
        ' Text is drawn only when the formatted value is a String; any other value leaves the
        ' disabled button blank.
        If TypeOf formattedValue Is String Then
            TextRenderer.DrawText(graphics, CType(formattedValue, String), cellStyle.Font, buttonArea, SystemColors.GrayText)
        End If
    End Sub

End Class
