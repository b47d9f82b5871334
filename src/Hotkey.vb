''' <summary>
''' Pairs an id with a key combination held in one Keys value, modifiers included, and turns that
''' combination into text.
''' </summary>
Public Class Hotkey

    Public Sub New(ByVal id As Integer, ByVal data As Keys)
        Me.Id = id
        Me.Data = data
    End Sub

    Public ReadOnly Property Id As Integer
    Public ReadOnly Property Data As Keys

    ''' <summary>
    ''' The key text, modifiers first: Ctrl+Shift+Alt+D; "None" for Keys.None.
    ''' </summary>
    Public Overrides Function ToString() As String
        Dim text As String = ""
        If (Data And Keys.Control) = Keys.Control Then text &= "Ctrl+"
        If (Data And Keys.Shift) = Keys.Shift Then text &= "Shift+"
        If (Data And Keys.Alt) = Keys.Alt Then text &= "Alt+"
        ' The KeyCode mask drops the modifier bits, leaving just the key's own name.
        Return text & (Data And Keys.KeyCode).ToString()
    End Function

End Class
