' Stand-in for Microsoft Agent (the AgentObjects control and its characters), a Windows host
' program that is not here.
Namespace AgentObjects

    Public Interface IAgentCtlBalloonEx
        Property Style As Integer
    End Interface

    Public Interface IAgentCtlCharacterEx
        Property Top As Short
        Property Left As Short
        Property Width As Short
        Property Height As Short
        ReadOnly Property Visible As Boolean
        ReadOnly Property Balloon As IAgentCtlBalloonEx
        Function Show() As Object
        Function Hide() As Object
        Function Play(ByVal animation As String) As Object
        Function Speak(ByVal text As Object) As Object
        Sub StopAll()
    End Interface

    ''' <summary>
    ''' A request queued by Show, Hide, Play or Speak; Agent's RequestComplete passes it back.
    ''' </summary>
    Public Class AgentCtlRequest
        Friend Action As String
        Friend Text As String
        Friend Stopped As Boolean
    End Class

    Public Class AgentCtlBalloon
        Implements IAgentCtlBalloonEx

        ''' <summary>
        ''' In this stub Style is only stored and changes nothing on screen, while in Microsoft
        ''' Agent its bits decide how the character's word balloon is shown.
        ''' </summary>
        Public Property Style As Integer Implements IAgentCtlBalloonEx.Style
    End Class

    ''' <summary>
    ''' A loaded character: a small top-most window with the character's name and the last text
    ''' spoken. Its requests run one after another, timed by a timer.
    ''' </summary>
    Public Class AgentCtlCharacter
        Implements IAgentCtlCharacterEx

        Private _agent As Agent
        Private _id As String
        Private _queue As New Queue(Of AgentCtlRequest)
        Private _current As AgentCtlRequest
        Private WithEvents _timer As New Timer
        Private WithEvents _window As New AgentWindow
        Private WithEvents _label As New Label

        Friend Sub New(ByVal agent As Agent, ByVal characterId As String)
            _agent = agent
            _id = characterId
            _window.FormBorderStyle = FormBorderStyle.None
            _window.TopMost = True
            _window.ShowInTaskbar = False
            _window.StartPosition = FormStartPosition.Manual
            _window.Text = characterId
            _window.BackColor = Color.LightYellow
            _window.Size = New Size(128, 128)
            _label.Dock = DockStyle.Fill
            _label.BorderStyle = BorderStyle.FixedSingle
            _label.TextAlign = ContentAlignment.MiddleCenter
            _label.Text = characterId
            _window.Controls.Add(_label)
        End Sub

        Public Property Top As Short Implements IAgentCtlCharacterEx.Top
            Get
                Return CShort(_window.Top)
            End Get
            Set(ByVal value As Short)
                _window.Top = value
            End Set
        End Property

        Public Property Left As Short Implements IAgentCtlCharacterEx.Left
            Get
                Return CShort(_window.Left)
            End Get
            Set(ByVal value As Short)
                _window.Left = value
            End Set
        End Property

        Public Property Width As Short Implements IAgentCtlCharacterEx.Width
            Get
                Return CShort(_window.Width)
            End Get
            Set(ByVal value As Short)
                _window.Width = value
            End Set
        End Property

        Public Property Height As Short Implements IAgentCtlCharacterEx.Height
            Get
                Return CShort(_window.Height)
            End Get
            Set(ByVal value As Short)
                _window.Height = value
            End Set
        End Property

        Public ReadOnly Property Visible As Boolean Implements IAgentCtlCharacterEx.Visible
            Get
                Return _window.Visible
            End Get
        End Property

        Public ReadOnly Property Balloon As IAgentCtlBalloonEx = New AgentCtlBalloon Implements IAgentCtlCharacterEx.Balloon

        Public Function Show() As Object Implements IAgentCtlCharacterEx.Show
            Return Enqueue("Show", Nothing)
        End Function

        Public Function Hide() As Object Implements IAgentCtlCharacterEx.Hide
            Return Enqueue("Hide", Nothing)
        End Function

        ''' <summary>
        ''' The animation name is ignored in this stub, which only waits 300 milliseconds, while
        ''' Microsoft Agent plays the character's named animation.
        ''' </summary>
        Public Function Play(ByVal animation As String) As Object Implements IAgentCtlCharacterEx.Play
            Return Enqueue("Play", animation)
        End Function

        Public Function Speak(ByVal text As Object) As Object Implements IAgentCtlCharacterEx.Speak
            Return Enqueue("Speak", CStr(text))
        End Function

        ''' <summary>
        ''' Drops the queued requests: they do nothing, but still complete in order.
        ''' </summary>
        Public Sub StopAll() Implements IAgentCtlCharacterEx.StopAll
            For Each r In _queue
                r.Stopped = True
            Next
        End Sub

        Private Function Enqueue(ByVal action As String, ByVal text As String) As AgentCtlRequest
            Dim r As New AgentCtlRequest With {.Action = action, .Text = text}
            _queue.Enqueue(r)
            If _current Is Nothing Then StartNext()
            Return r
        End Function

        Private Sub StartNext()
            _current = Nothing
            If _queue.Count = 0 Then Return
            _current = _queue.Dequeue()

            ' A spoken text lasts in proportion to its length; the other requests are short.
            Dim duration As Integer = 300
            If _current.Stopped Then
                duration = 1
            ElseIf _current.Action = "Show" Then
                _window.Show()
            ElseIf _current.Action = "Hide" Then
                _window.Hide()
            ElseIf _current.Action = "Speak" Then
                ' In this stub Speak only writes the text into the character's label, while
                ' Microsoft Agent shows it in the word balloon and can say it aloud.
                _label.Text = _id & Environment.NewLine & Environment.NewLine & _current.Text
                duration = 500 + 20 * _current.Text.Length
            End If
            _timer.Interval = duration
            _timer.Start()
        End Sub

        Private Sub _timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles _timer.Tick
            _timer.Stop()
            ' The handler may unload this character, which empties the queue.
            _agent.OnRequestComplete(_current)
            StartNext()
        End Sub

        Private Sub _window_DoubleClick(ByVal sender As Object, ByVal e As EventArgs) Handles _window.DoubleClick, _label.DoubleClick
            _agent.OnDblClick(_id, 1, 0, CShort(Control.MousePosition.X), CShort(Control.MousePosition.Y))
        End Sub

        ' The character does not take the focus from the program's windows.
        Private Class AgentWindow
            Inherits Form

            Protected Overrides ReadOnly Property ShowWithoutActivation As Boolean
                Get
                    Return True
                End Get
            End Property
        End Class

        Friend Sub Unload()
            _timer.Stop()
            _queue.Clear()
            _window.Dispose()
        End Sub
    End Class

    Public Class AgentCharacters
        Private _agent As Agent
        Private _characters As New Dictionary(Of String, AgentCtlCharacter)(StringComparer.OrdinalIgnoreCase)

        Friend Sub New(ByVal agent As Agent)
            _agent = agent
        End Sub

        ''' <summary>
        ''' In this stub loadKey is ignored and no character data is read, while Microsoft Agent
        ''' loads the character from the data file that loadKey names.
        ''' </summary>
        Public Sub Load(ByVal characterId As String, ByVal loadKey As Object)
            _characters(characterId) = New AgentCtlCharacter(_agent, characterId)
        End Sub

        Public Sub Unload(ByVal characterId As String)
            _characters(characterId).Unload()
            _characters.Remove(characterId)
        End Sub

        Public Function Item(ByVal characterId As String) As IAgentCtlCharacterEx
            Return _characters(characterId)
        End Function
    End Class

    Public Class Agent
        Public Event DblClick(ByVal CharacterID As String, ByVal Button As Short, ByVal Shift As Short, ByVal x As Short, ByVal y As Short)
        Public Event RequestComplete(ByVal Request As Object)
        ''' <summary>
        ''' Connected is a plain stored value in this stub and connects to nothing, while in
        ''' Microsoft Agent setting it opens the connection to the Agent server.
        ''' </summary>
        Public Property Connected As Boolean
        Public ReadOnly Property Characters As AgentCharacters

        Public Sub New()
            Characters = New AgentCharacters(Me)
        End Sub

        Friend Sub OnRequestComplete(ByVal request As Object)
            RaiseEvent RequestComplete(request)
        End Sub

        Friend Sub OnDblClick(ByVal characterId As String, ByVal button As Short, ByVal shift As Short, ByVal x As Short, ByVal y As Short)
            RaiseEvent DblClick(characterId, button, shift, x, y)
        End Sub
    End Class

End Namespace
