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

    Public Class AgentCharacters
        Public Sub Load(ByVal characterId As String, ByVal loadKey As Object)
        End Sub
        Public Sub Unload(ByVal characterId As String)
        End Sub
        Public Function Item(ByVal characterId As String) As IAgentCtlCharacterEx
            Return Nothing
        End Function
    End Class

    Public Class Agent
        Public Event DblClick(ByVal CharacterID As String, ByVal Button As Short, ByVal Shift As Short, ByVal x As Short, ByVal y As Short)
        Public Event RequestComplete(ByVal Request As Object)
        Public Property Connected As Boolean
        Public ReadOnly Property Characters As New AgentCharacters
    End Class

End Namespace
