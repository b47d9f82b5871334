' Holds scheduled events and finds one by Id.
Imports System.Collections.ObjectModel

Public Class ScheduledEventCollection
	Inherits Collection(Of ScheduledEvent)

	''' <summary>
	''' Scans in order and returns the first match, so duplicate Ids resolve to the earliest item,
	''' or Nothing.
	''' </summary>
	Public Function GetEvent(ByVal id As Integer) As ScheduledEvent

		For Each element As ScheduledEvent In Me
			If element.Id = id Then
				Return element
			End If
		Next
		Return Nothing
	End Function

End Class
