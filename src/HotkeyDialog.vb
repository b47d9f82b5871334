Public Class HotkeyDialog
    Inherits Form

    Public Property Hotkey As Hotkey

End Class
