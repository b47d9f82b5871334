Public Class HotkeyDialog

    Private _hotkey As Hotkey

    ''' <summary>
    ''' The hotkey shown; after a key press, the new combination with the same Id.
    ''' </summary>
    Public Property Hotkey() As Hotkey
        Get
            Return _hotkey
        End Get
        Set(ByVal value As Hotkey)
            _hotkey = value
            HotkeyTextBox.Text = value.ToString()
        End Set
    End Property

    Friend Sub HotkeyTextBox_KeyDown(ByVal sender As Object, ByVal e As KeyEventArgs) Handles HotkeyTextBox.KeyDown
        e.SuppressKeyPress = True
        ' A modifier alone is not a hotkey.
        Select Case e.KeyCode
            Case Keys.ControlKey, Keys.ShiftKey, Keys.Menu
                Return
        End Select
        Hotkey = New Hotkey(_hotkey.Id, e.KeyData)
    End Sub

End Class
