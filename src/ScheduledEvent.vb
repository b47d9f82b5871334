''' <summary>
''' Pairs an Id, fixed by the constructor, with a ViewTypes value that can change afterwards.
''' </summary>
Public Class ScheduledEvent

	Private _id As Integer

	Public ReadOnly Property Id() As Integer
		Get
			Return _id
		End Get
	End Property

	Private _viewType As ViewTypes

	Public Property ViewType() As ViewTypes
		Get
			Return _viewType
		End Get
		Set(ByVal value As ViewTypes)
			_viewType = value
		End Set
	End Property

	Public Sub New(ByVal id As Integer, ByVal viewType As ViewTypes)
		_id = id
		_viewType = viewType

	End Sub

End Class
