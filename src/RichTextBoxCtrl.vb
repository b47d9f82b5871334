Public Class RichTextBoxCtrl
    Inherits RichTextBox

    ''' <summary>
    ''' Keeps its own copy of the font: the text box draws with it later, and callers dispose theirs.
    ''' </summary>
    Public Shadows Property SelectionFont() As Font
        Get
            Return MyBase.SelectionFont
        End Get
        Set(ByVal value As Font)
            MyBase.SelectionFont = CType(value.Clone(), Font)
        End Set
    End Property

    ''' <summary>
    ''' Draws the characters from charFrom up to charTo, in their fonts, inside the page's margins,
    ''' line by line, and returns the index of the first character that did not fit.
    ''' </summary>
    Public Function Print(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As Printing.PrintPageEventArgs) As Integer
        Dim text As String = Me.Text
        Dim area As Rectangle = e.MarginBounds
        Dim selStart As Integer = Me.SelectionStart
        Dim selLength As Integer = Me.SelectionLength

        ' the font of every character of the range
        Dim fonts(charTo - 1) As Font
        For i As Integer = charFrom To charTo - 1
            Me.Select(i, 1)
            fonts(i) = Me.SelectionFont
        Next
        Me.Select(selStart, selLength)

        Dim format As New StringFormat(StringFormat.GenericTypographic)
        format.FormatFlags = format.FormatFlags Or StringFormatFlags.MeasureTrailingSpaces
        Dim brush As New SolidBrush(Me.ForeColor)

        Dim x As Single = area.Left
        Dim y As Single = area.Top
        Dim lineHeight As Single = 0
        Dim index As Integer = charFrom

        While index < charTo
            Dim font As Font = fonts(index)
            Dim height As Single = font.GetHeight(e.Graphics)

            If text(index) = vbLf Then
                If lineHeight = 0 Then lineHeight = height
                y += lineHeight
                x = area.Left
                lineHeight = 0
                index += 1
                Continue While
            End If

            ' a word with the spaces after it, in one font
            Dim length As Integer = 1
            While index + length < charTo AndAlso fonts(index + length).Equals(font) AndAlso text(index + length) <> " "c AndAlso text(index + length) <> vbLf
                length += 1
            End While
            While index + length < charTo AndAlso fonts(index + length).Equals(font) AndAlso text(index + length) = " "c
                length += 1
            End While

            Dim width As Single = e.Graphics.MeasureString(text.Substring(index, length), font, New PointF(x, y), format).Width
            If x + width > area.Right AndAlso x > area.Left Then
                ' wrap the word to the next line
                y += lineHeight
                x = area.Left
                lineHeight = 0
            End If
            ' a word wider than the whole line is cut where it reaches the margin
            While length > 1 AndAlso x + width > area.Right
                length -= 1
                width = e.Graphics.MeasureString(text.Substring(index, length), font, New PointF(x, y), format).Width
            End While

            ' the page is full; a page that holds nothing yet takes the line anyway
            If y + Math.Max(lineHeight, height) > area.Bottom AndAlso index > charFrom Then Return index

            e.Graphics.DrawString(text.Substring(index, length), font, brush, x, y, format)
            x += width
            lineHeight = Math.Max(lineHeight, height)
            index += length
        End While

        Return charTo
    End Function

End Class
