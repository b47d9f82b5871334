''' <summary>
''' Represents a dialog window used to select an action to be performed on a file target.
''' </summary>
''' <remarks></remarks>
Public Class AttainForm

    Private _filePath As String


	''' <summary>
	''' Gets or sets the selected verb after WaitForExit.
	''' </summary>
	''' <value>The selected verb or <c>String.Empty</c> if no verb was selected or by default at start.</value>
    Public Property Verb() As String
        Get
            ' The empty first entry also yields String.Empty, so choosing it cannot be told apart
            ' from having no selection.
            If VerbsComboBox.SelectedItem IsNot Nothing Then Return CType(VerbsComboBox.SelectedItem, String)
            Return String.Empty
        End Get
        Set(ByVal value As String)
            VerbsComboBox.SelectedItem = value
        End Set
    End Property

	''' <summary>
	''' Gets or sets the target file path.
	''' </summary>
	''' <value>A <see cref="T:System.String"/> that contains the file path of the target.</value>
	''' <remarks></remarks>
    Public Property FilePath() As String
        Get
            Return _filePath
        End Get
        Set(ByVal value As String)
            _filePath = value

            ' get application's verbs
            Dim psi As New ProcessStartInfo(value)
            Dim appVerb As String

            VerbsComboBox.Items.Clear()
            ' The empty first entry lets the user pick no verb.
            VerbsComboBox.Items.Add(String.Empty)
            ' The verbs depend on the file's type. A type with no registered verbs leaves only the
            ' empty entry.
            For Each appVerb In psi.Verbs
                VerbsComboBox.Items.Add(appVerb)
            Next
        End Set
    End Property

End Class
