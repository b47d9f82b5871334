Imports System.Drawing.Printing

Public Class RichTextBoxCtrl
    Inherits RichTextBox

    Public Function Print(ByVal charFrom As Integer, ByVal charTo As Integer, ByVal e As PrintPageEventArgs) As Integer
        Return charTo
    End Function

End Class
