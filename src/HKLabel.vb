''' <summary>
''' Label that displays an assigned Hotkey as text, turning red when its key data is Keys.None and
''' black otherwise.
''' </summary>
Public Class HKLabel
    Inherits Label

    Private _hk As Hotkey
    ''' <summary>
    ''' Hidden from the designer's property grid, so the hotkey is assigned from code.
    ''' </summary>
    <System.ComponentModel.Browsable(False)> _
    Public Property Hotkey() As Hotkey
        Get
            Return _hk
        End Get
        Set(ByVal value As Hotkey)
            _hk = value
            MyBase.Text = _hk.ToString
            If _hk.Data = Keys.None Then
                Me.ForeColor = Color.Red
            Else
                Me.ForeColor = Color.Black
            End If
        End Set
    End Property

End Class
