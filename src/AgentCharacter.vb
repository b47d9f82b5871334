Imports AgentObjects

''' <summary>
''' Represents a MS Agent animated character.
''' </summary>
''' <remarks></remarks>
Public Class AgentCharacter
	Inherits Object
	Implements IDisposable

#Region " Private Variables  "

	Private _id As String
	Private _filePath As String

	''' <summary>
	''' These hold the request objects returned by Hide and Speak, so RequestComplete can tell by
	''' reference which of the two requests has finished.
	''' </summary>
	Private _hideRequest, _notifyRequest As Object
	''' <summary>
	''' Starts True. Notify clears it, and only the completion of the last request queued by Notify
	''' sets it back.
	''' </summary>
	Private _canNotify As Boolean = True
	Private _agentCharacter As IAgentCtlCharacterEx
	Private WithEvents _agentController As New Agent

#End Region
#Region " Events "

	''' <summary>
	''' Occurs when the user double clicks on an agent character.
	''' </summary>
	''' <remarks>This event is raised if the <see cref="T:System.Windows.Forms.Control"/> is double-clicked with the left mouse button. To generate double-click events you must set a double-click-compatible style (<see cref="T:System.Windows.Forms.ControlStyles"/>CS_HORZREDRAW or CS_VERTREDRAW) flag for a <see cref="T:System.Windows.Forms.Control"/>. </remarks>
	Public Event AgentCharacterDoubleClick As MouseEventHandler

	Protected Overridable Sub OnAgentCharacterDoubleClick(ByVal e As MouseEventArgs)
		RaiseEvent AgentCharacterDoubleClick(Me, e)
	End Sub

#End Region
#Region " Agent Events "

	''' <summary>
	''' Occurs when the agent character is double clicked by the user.
	''' </summary>
	''' <param name="characterID">The requested ID of the character.</param>
	''' <param name="Button">The mouse's button used the double click on the character @see Mouse Button Constants}</param>
	''' <param name="Shift">Info about wether the shift, ctrl or alt key where pressed during the double click</param>
	''' <param name="x">The x screen coord where the character was double clicked</param>
	''' <param name="y">The y screen coord where the character was double clicked</param>
	''' <remarks>This event is always trigerred when the user double clicks on the character, even if it's not the one that generates a request.</remarks>
	Private Sub _agentController_DblClick(ByVal CharacterID As String, ByVal Button As Short, ByVal Shift As Short, ByVal x As Short, ByVal y As Short) _
	 Handles _agentController.DblClick

		Dim mb = MouseButtons.None

		' Only the agent button codes 1, 2 and 4 are mapped. Any other value is passed on as
		' MouseButtons.None.
		Select Case Button
			Case 1 : mb = MouseButtons.Left
			Case 2 : mb = MouseButtons.Right
			Case 4 : mb = MouseButtons.Middle
		End Select

		' The click count is 2 because this is always a double click. The wheel delta is always 0.
		OnAgentCharacterDoubleClick(New MouseEventArgs(mb, 2, x, y, 0))

	End Sub

	''' <summary>
	''' Occurs when the agent controller signals that a request has completed.
	''' </summary>
	''' <param name="Request">Contains the completed request.</param>
	''' <remarks>This event is always fired if the request completes be it with success, error or has been interrupted.</remarks>
	Private Sub _agentController_RequestComplete(ByVal Request As Object) Handles _agentController.RequestComplete
		' RequestComplete fires for every request. Only the tracked hide and notify requests
		' change state, and all others are ignored.
		If _hideRequest Is Request Then
			' Character will not be visible after a hide :-)
			_agentController.Connected = False
			' The character is unloaded only after the hide animation has completed. Clearing the
			' reference makes the next Show load the character again from _filePath.
			_agentController.Characters.Unload(_id)
			_agentCharacter = Nothing

		ElseIf _notifyRequest Is Request Then
			' I can notify again
			_canNotify = True

		End If
	End Sub

#End Region
#Region " Public Constructors "

	''' <summary>
	''' Initializes a new instance of the <see cref="T:DesktopAlarmClock.AgentCharacter"/> class.
	''' </summary>
	''' <param name="filePath">The name of the file that contains the character, including the path.</param>
	''' <remarks>The file path must have .acs extension.</remarks>
	Public Sub New(ByVal filePath As String)
		MyBase.New()

		' check if file exists
		Dim fi As New IO.FileInfo(filePath)
		If fi.Exists Then
			_filePath = filePath
			' The ID is the file name without its extension. For example, "peedy.acs" gives
			' "peedy". The agent control loads and looks up the character by this ID.
			_id = fi.Name.Replace(fi.Extension, String.Empty)
		Else
			Throw New IO.FileNotFoundException("The file doesn't exist", filePath)
		End If
	End Sub

#End Region
#Region " Public Properties "

	''' <summary>
	''' Gets the character's ID.
	''' </summary>
	''' <value>A string that contains the character's ID.</value>
	Public ReadOnly Property Id() As String
		Get
			Return _id
		End Get
	End Property

	''' <summary>
	''' Gets the character's readable name.
	''' </summary>
	''' <value>A <see cref="T:System.String"/> that represents the character's name.</value>
	''' <remarks>This name is just a capitalized version of the character's ID, without .acs suffix </remarks>
	Public ReadOnly Property Name() As String
		Get
			' Only the first letter is upper-cased, so "peedy" becomes "Peedy" and "x" becomes
			' "X". An empty ID is returned unchanged.
			If _id.Length > 1 Then
				Return _id.Substring(0, 1).ToUpper(Globalization.CultureInfo.InvariantCulture()) & _id.Substring(1)
			ElseIf _id.Length = 1 Then
				Return _id.ToUpper(Globalization.CultureInfo.InvariantCulture())
			Else
				Return _id
			End If
		End Get
	End Property

	''' <summary>
	''' Gets or sets the file path of the character.
	''' </summary>
	''' <value>A string that contains the path of the character.</value>
	''' <remarks></remarks>
	Public Property FilePath() As String
		Get
			Return _filePath
		End Get
		Set(ByVal value As String)
			_filePath = value
		End Set
	End Property

	''' <summary>
	''' Gets a value indicating whether the character is able to notify.
	''' </summary>
	''' <value><c>true</c> if the character can notify; it is currently not notifying, <c>false</c> in all the other cases.</value>
	Public ReadOnly Property CanNotify() As Boolean
		Get
			Return _canNotify
		End Get
	End Property

	''' <summary>
	''' Gets a value indicating whether the character is visible on screen.
	''' </summary>
	''' <value><c>true</c> if the character is visible; otherwise, <c>false</c>.</value>
	Public ReadOnly Property Visible() As Boolean
		Get
			Return _agentCharacter IsNot Nothing AndAlso _agentCharacter.Visible
		End Get
	End Property

#End Region
#Region " Public Methods "

	''' <summary>
	''' Retrieve the agent character from the agent control and shows it on the screen.
	''' </summary>
	''' <param name="owner">The window that will own the agent character and his speaking balloon.</param>
	''' <remarks>If this character is already shown do nothing.</remarks>
	Public Sub Show(ByVal owner As Control)
		' The character is loaded and positioned only when it is not already loaded. Calling Show
		' on a loaded character does not move it.
		If _agentCharacter Is Nothing Then

			' bind the control
			_agentController.Connected = True

			' load the character
			_agentController.Characters.Load(_id, _filePath)
			_agentCharacter = _agentController.Characters.Item(_id)

			' setup agent character' position 

			' align the character with owner window, centered relatively to the owner
			Dim top As Short = CShort(owner.Top + owner.Size.Height / 2)
			' take into account the character's height
			top = CShort(top - _agentCharacter.Height / 2)
			' This keeps the character at least 20 pixels below the top of the screen.
			If top < 20 Then
				top = 20
			End If
			_agentCharacter.Top = top

			Dim curSys = My.Computer.Info.OSVersion

			' this post is interesting:
			' http://forums.asp.net/t/1040008.aspx

			If New Version(curSys).Major < 6 Then
				' previous to Vista, in Windows XP the text balloon is correctly positioned on screen
				_agentCharacter.Balloon.Style = 1
			Else
				' vista seems to have a bug in computing balloon sizes. it seems not to consider
				' the screen's working area when it's considering the final position. 
				' the agen balloon window successfully avoid going out of (total) screen
				' but it doesn't avoid going out of the working area, that's actually
				' an application's (the caller) choice.
				' with style = 0 the balloon is correctly sized
				_agentCharacter.Balloon.Style = 0
			End If

			' 150 is the horizontal room the placement reserves for the character. For example, an
			' owner at Left 400 puts the character at 250.
			If CShort(owner.Left - 150) > 0 Then
				' place the agent character left of the owner if there is space
				_agentCharacter.Left = CShort(owner.Left - 150)

			ElseIf owner.Size.Width + 150 > Screen.FromControl(owner).WorkingArea.Width Then
				' if screen size is too small place agent character at the right center 
				' of the 1° (primary) screen inside its working area
				_agentCharacter.Left = CShort(Screen.PrimaryScreen.WorkingArea.Width - 150)

			Else
				' else if space is there, don't cover the owner field, so
				' place the agent on the right of the window. this is convenient
				' because balloons are always oriented to the left
				_agentCharacter.Left = CShort(owner.Left + owner.Width + (150 - _agentCharacter.Width))

			End If

			' The character is shown only after Top, Left and the balloon style are set.
			_agentCharacter.Show()

		End If
	End Sub

	''' <summary>
	''' Hides and then unloads the agent character.
	''' </summary>
	''' <remarks>First if necessary the current animation of the character is aborted. After that the character is hidden and unloaded.</remarks>
	Public Sub Hide()
		' Hide is asynchronous. The unload happens in RequestComplete once the returned hide
		' request finishes. Calling Hide when nothing is loaded does nothing.
		If _agentCharacter IsNot Nothing Then
			' stop current animation (if any)
			_agentCharacter.StopAll()
			' request agent character to hide itself
			_hideRequest = _agentCharacter.Hide()
		End If
	End Sub

	''' <summary>
	''' Makes the agent show the current date and time.
	''' </summary>
	''' <param name="owner">The window that will own the agent character and his speaking balloon.</param>
	''' <param name="text">The current date and time pronounced by the agent.</param>
	''' <remarks>Only pronounces if the text is not <c>String.Empty</c>. Character is automatically shown if needed.</remarks>
	Public Sub SayDateAndTime(ByVal owner As Control, ByVal text As String)
		' With empty text, the character is neither shown nor animated.
		If text <> String.Empty Then
			' Visibility must be read before Show, which makes the character visible. A character
			' that was hidden before the call is hidden again once it finishes speaking.
			Dim hideAfter As Boolean = Not Me.Visible
			Me.Show(owner)
			Me._agentCharacter.Play("Pleased")
			Me._agentCharacter.Speak(text)
			' The hide is queued after Play and Speak, so the text is spoken before the character
			' disappears.
			If hideAfter Then Me._hideRequest = Me._agentCharacter.Hide()
		End If
	End Sub

	''' <summary>
	''' Makes the agent character notify that an event occurred.
	''' </summary>
	''' <param name="note">The reminding text to pronounce to if no one is specified.</param>
	''' <param name="eventDateTime">The date and time of the event.</param>
	''' <param name="alarmType">The type of the event.</param>
	Public Sub Notify(ByVal note As String, ByVal eventDateTime As Date, ByVal alarmType As AlarmType)

		' work only if an agent is visible
		If Me.Visible AndAlso CanNotify Then
			' play the announce, peedy!
			Me._agentCharacter.Play("Announce")
			' One-off alarms announce the full long date plus the time. All other alarm types
			' announce only the time.
			If alarmType = AlarmType.Once Then
				Me._agentCharacter.Speak(My.Settings.OnceAgent & " " & eventDateTime.ToLongDateString() & " " & eventDateTime.ToShortTimeString() & ".")
			Else
				Me._agentCharacter.Speak(My.Settings.OthersAgent & " " & eventDateTime.ToShortTimeString() & ".")
			End If

			' An empty note is skipped, so only the standard announcement is spoken.
			If note <> String.Empty Then
				' pronounce specified note
				Me._agentCharacter.Speak(note)
			End If

			' back to the original position
			Me._agentCharacter.Play("Pleased")
			' Only the last request is tracked. CanNotify becomes true again when this request
			' completes. Until then, further Notify calls are silently dropped, just as they are
			' while the character is hidden.
			Me._notifyRequest = Me._agentCharacter.Speak(My.Settings.InfoAgent)
			Me._canNotify = False
		End If
	End Sub

	''' <summary>
	''' Returns the character's readable name.
	''' </summary>
	''' <returns>A <see cref="T:System.String"/> that represents the character's name.</returns>
	Public Overrides Function ToString() As String
		Return Name
	End Function

#End Region
#Region " IDisposable Implementation "

	Private disposedValue As Boolean ' To detect redundant calls

	''' <summary>
	''' Release resources.
	''' </summary>
	''' <param name="disposing">Set to <c>True</c> for deterministic cleanup of objects.</param>
	Protected Overridable Sub Dispose(ByVal disposing As Boolean)
		' A second call does nothing. A loaded character has its hide requested before the
		' references are cleared.
		If Not Me.disposedValue Then
			If Me._agentCharacter IsNot Nothing Then
				' ensure the dispose of the agent object
				Me.Hide()
			End If
			Me._agentCharacter = Nothing
			Me._agentController = Nothing
			Me._hideRequest = Nothing
			Me._notifyRequest = Nothing
			Me._filePath = Nothing
			Me._id = Nothing
		End If

		' The object is marked disposed whether or not cleanup ran in this call.
		Me.disposedValue = True
	End Sub

	''' <summary>
	''' Release the resources used by this instance.
	''' </summary>
	''' <remarks>Code added by Visual Basic to correctly implement the disposable pattern.</remarks>
	Public Sub Dispose() Implements IDisposable.Dispose
		' Do not change this code.  Put cleanup code in Dispose(ByVal disposing As Boolean) above.
		Dispose(True)
		GC.SuppressFinalize(Me)
	End Sub

#End Region

End Class

''' <summary>
''' Represents a read only collection of <see cref="T:DesktopAlarmClock.AgentCharacter"/> objects.
''' </summary>
Public Class AgentCharacterReadOnlyCollection
	Inherits ObjectModel.ReadOnlyCollection(Of AgentCharacter)
	Implements IDisposable

	Public Event AgentCharacterFileChanged As EventHandler(Of IO.FileSystemEventArgs)

	Private WithEvents _fsw As IO.FileSystemWatcher

#Region " Public Constructors "

	''' <summary>
	''' Initializes a new instance of the <see cref="T:DesktopAlarmClock.AgentCharacterReadOnlyCollection"/> class.
	''' </summary>
	''' <remarks>The collection is empty if no valid Microsoft Agent Characters were found inside the system.</remarks>
	Public Sub New()
		MyBase.New(GetCharacters())

		' The download prompt appears only while ShowAgentBox is set. Either answer clears the
		' setting and saves it, so the prompt is shown at most once.
		If Me.Items.Count = 0 AndAlso My.Settings.ShowAgentBox Then

			Dim res As DialogResult
			Dim sb As New Text.StringBuilder

			sb.AppendLine("It seems the Microsoft Agent characters are not installed in this system.")
			sb.AppendLine("In order to have animated characters to notify you about the events")
			sb.AppendLine("you could download and install the MS Agent character(s) into your system.")
			sb.AppendLine()
			sb.AppendLine("To get the most from Desktop Alarm Clock you could also download and install")
			sb.AppendLine("Text-To-Speech engine(s) for the preferred language(s) so that characters")
			sb.AppendLine("could pronounce the events' reminding notes.")
			sb.AppendLine()
			sb.Append("Would you like to go to Microsoft download Web page now?")
			res = MessageBox.Show(sb.ToString(), My.Application.Info.Title, _
			  MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)

			If res = Windows.Forms.DialogResult.Yes Then
				ProcessData.Start(My.Resources.MSDownloads)
			Else
				sb.Length = 0
				sb.AppendLine("If you decide to download the Microsoft components")
				sb.AppendLine("at later time, than you can do it from the 'Options' window.")
				MessageBox.Show(sb.ToString(), My.Application.Info.Title, _
					MessageBoxButtons.OK, MessageBoxIcon.Information)

			End If

			My.Settings.ShowAgentBox = False
			My.Settings.Save()

		End If

		' look for changes in characters inside default directory
		Dim dir As String = GetCharacterDirectory()
		' The watcher is created only when the character directory was found. Otherwise the
		' collection never changes after construction.
		If dir <> String.Empty Then
			' directory found, set the filesystem watcher
			_fsw = New IO.FileSystemWatcher()
			_fsw.Path = dir
			_fsw.Filter = "*.acs"
			' only if charcter exists
			_fsw.EnableRaisingEvents = True
			' Only file-name changes are watched, so this raises create, delete and rename events
			' but not content edits.
			_fsw.NotifyFilter = IO.NotifyFilters.FileName
		End If

	End Sub

#End Region
#Region " Private Methods  "

	Private Shared Function GetCharacters() As ObjectModel.Collection(Of AgentCharacter)
		Dim coll As New ObjectModel.Collection(Of AgentCharacter)

		' look for characters inside default directory
		Dim dir As String = GetCharacterDirectory()
		If dir <> String.Empty Then
			' directory found, create collection
			Dim di As New IO.DirectoryInfo(dir)
			If di.Exists Then
				Dim fi As IO.FileInfo
				Dim files() As IO.FileInfo = di.GetFiles("*.acs")
				For Each fi In files
					' The AgentCharacter constructor throws if the file is missing. A file removed
					' between GetFiles and this call would therefore abort construction.
					coll.Add(New AgentCharacter(fi.FullName))
				Next
			End If
		End If

		Return coll
	End Function

	Private Shared Function GetCharacterDirectory() As String
		' look for characters inside default windows directory
		Dim sysdir As New IO.DirectoryInfo(Environment.ExpandEnvironmentVariables("%windir%\system32"))
		' The directory is found only when the system directory's parent is named "WINDOWS",
		' compared case-insensitively. In every other case the result is empty, which leads to an
		' empty collection and no watcher.
		If sysdir.Parent.Name.ToUpperInvariant() = "WINDOWS" Then
			sysdir = New IO.DirectoryInfo(sysdir.Parent.FullName & "\msagent\chars")
			If sysdir.Exists Then Return sysdir.FullName
		End If

		Return String.Empty
	End Function

	Protected Overridable Sub OnAgentCharacterFileChanged(e As System.IO.FileSystemEventArgs)
		RaiseEvent AgentCharacterFileChanged(Me, e)
	End Sub

	Private Sub _fsw_Deleted(sender As Object, e As System.IO.FileSystemEventArgs) Handles _fsw.Deleted
		' Find compares paths case-sensitively, so an event path that differs only in case does
		' not match.
		Dim ac = Me.Find(e.FullPath)
		If ac IsNot Nothing Then
			' Items is the wrapped list, so the collection changes here even though it is
			' read-only to callers.
			Me.Items.Remove(ac)
			ac.Dispose()
			Me.OnAgentCharacterFileChanged(e)
		End If
	End Sub

	Private Sub _fsw_Created(sender As Object, e As System.IO.FileSystemEventArgs) Handles _fsw.Created
		Dim ac = Me.Find(e.FullPath)
		If ac Is Nothing Then
			' A path already present is not added twice.
			Me.Items.Add(New AgentCharacter(e.FullPath))
			Me.OnAgentCharacterFileChanged(e)
		End If
	End Sub

	Private Sub _fsw_Renamed(sender As Object, e As System.IO.RenamedEventArgs) Handles _fsw.Renamed
		Dim ac = Me.Find(e.OldFullPath)
		If ac IsNot Nothing Then
			' Only the path changes. The Id, and so Name and lookups by ID, keep the old file
			' name.
			ac.FilePath = e.FullPath
			Me.OnAgentCharacterFileChanged(e)
		End If
	End Sub


#End Region
#Region " Public Methods "

	''' <summary>
	''' Searches the first <see cref="T:DesktopAlarmClock.AgentCharacter"/> with the given ID inside the collection.
	''' </summary>
	''' <returns>Requested <see cref="T:DesktopAlarmClock.AgentCharacter"/>  or <c>Nothing</c>.</returns>
	''' <remarks>Searching is case insensitive.</remarks>
	Public Overloads Default ReadOnly Property Item(ByVal id As String) As AgentCharacter
		Get
			For Each character As AgentCharacter In Me.Items
				' IDs are compared ordinally and case-insensitively, so "Peedy" and "peedy" match.
				If character.Id.Equals(id, StringComparison.OrdinalIgnoreCase) Then
					Return character
				End If
			Next

			Return Nothing
		End Get
	End Property

	''' <summary>
	''' Finds the first <see cref="T:DesktopAlarmClock.AgentCharacter"/> with the given file path inside the collection.
	''' </summary>
	''' <returns>Requested <see cref="T:DesktopAlarmClock.AgentCharacter"/>  or <c>Nothing</c>.</returns>
	''' <remarks>Searching is case sensitive.</remarks>
	Public Function Find(ByVal filePath As String) As AgentCharacter
		For Each character As AgentCharacter In Me.Items
			If character.FilePath = filePath Then
				Return character
			End If
		Next

		Return Nothing
	End Function

	''' <summary>
	''' Gets the character with the ID specified inside the <c>My.Settings.Agent</c>' My Setting <see cref="T:DesktopAlarmClock.AgentCharacter"/>, or the first <see cref="T:DesktopAlarmClock.AgentCharacter"/> found inside the collection if the first one is not found.
	''' </summary>
	''' <value>An instance of <see cref="T:DesktopAlarmClock.AgentCharacter"/> that represents the character or <c>Nothing</c> if no <see cref="T:DesktopAlarmClock.AgentCharacter"/> objects are inside the collection.</value>
	''' <remarks>Since character are obtained from file system, the collection can be empty; there are of course some requirements. This function is provided to obtain a default <see cref="T:DesktopAlarmClock.AgentCharacter"/>, it is used when the My Setting Agent value is not found or the actual corresponding character was deleted.</remarks>
	Public ReadOnly Property CurrentCharacter() As AgentCharacter
		Get
			If Me.Count > 0 Then
				' If the character named in My.Settings.Agent is absent, the first character in
				' the collection is used.
				Dim ac = Me(My.Settings.Agent)
				If ac IsNot Nothing Then Return ac
				Return Me(0)
			End If
			Return Nothing
		End Get
	End Property

#End Region
#Region " IDisposable Implementation "

	Private disposedValue As Boolean	' Serve per rilevare chiamate ridondanti

	' IDisposable
	Protected Overridable Sub Dispose(ByVal disposing As Boolean)
		Dim character As AgentCharacter
		If Not Me.disposedValue Then
			If disposing Then

				' The watcher is stopped first, so no file event can change Items while the
				' characters are being disposed and cleared.
				If _fsw IsNot Nothing Then _fsw.Dispose()

				' dispose properly of all the elements
				For Each character In Me.Items : character.Dispose() : Next

				' clear the collection
				Me.Items.Clear()
			End If
		End If
		Me.disposedValue = True
	End Sub

	Public Sub Dispose() Implements IDisposable.Dispose
		' Non modificare questo codice. Inserire il codice di pulitura in Dispose(ByVal disposing As Boolean).
		Dispose(True)
		GC.SuppressFinalize(Me)
	End Sub

#End Region

End Class
