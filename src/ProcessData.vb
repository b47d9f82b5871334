' Starts an external program on a background thread. Each Start overload builds a fresh instance
' and runs that instance's worker with the instance itself as the argument. DoWork launches the
' process with the system folder as working directory. On failure it logs the error and shows a
' message listing file, arguments and verb. When the work completes, the worker is disposed and
' the fields are cleared.
Imports System.ComponentModel
Imports System.Text

Public Class ProcessData

#Region "Declarations"
	Private _path As String
	Private _args As String
	Private _verb As String
	Private WithEvents _worker As BackgroundWorker
#End Region

#Region "Properties"
	Public Property Path() As String
		Get
			Return _path
		End Get
		Set(ByVal value As String)
			_path = value
		End Set
	End Property

	Public Property Arguments() As String
		Get
			Return _args
		End Get
		Set(ByVal value As String)
			_args = value
		End Set
	End Property

	Public Property Verb() As String
		Get
			Return _verb
		End Get
		Set(ByVal value As String)
			_verb = value
		End Set
	End Property
#End Region

#Region "Methods"
	Public Shared Sub Start(ByVal path As String)
		' Missing arguments and verb become String.Empty, which the error report treats as not
		' given and omits.
		ProcessData.Start(path, String.Empty, String.Empty)
	End Sub

	Public Shared Sub Start(ByVal path As String, ByVal args As String)
		ProcessData.Start(path, args, String.Empty)
	End Sub

	Public Shared Sub Start(ByVal path As String, ByVal args As String, ByVal verb As String)
		Dim data As New ProcessData()
		data._path = path
		data._args = args
		data._verb = verb
		' Assigning through the WithEvents field hooks this instance's DoWork and
		' RunWorkerCompleted handlers to the new worker.
		data._worker = New BackgroundWorker()
		data._worker.RunWorkerAsync(data)
	End Sub

	Private Sub _worker_DoWork(ByVal sender As System.Object, ByVal e As System.ComponentModel.DoWorkEventArgs) Handles _worker.DoWork
		If e.Argument.GetType() Is GetType(ProcessData) Then
			Dim data As ProcessData = DirectCast(e.Argument, ProcessData)
			' In VB a Nothing string equals String.Empty here, so a null path is skipped as well
			' as an empty one.
			If data.Path <> String.Empty Then
				Dim proc As New Process()
				Dim sysDir As String = Environment.GetFolderPath(Environment.SpecialFolder.System)
				Try
					proc.StartInfo.FileName = data._path
					proc.StartInfo.Arguments = data._args
					proc.StartInfo.Verb = data._verb
					proc.StartInfo.WorkingDirectory = sysDir
					proc.Start()
					' Close frees the Process object only; the launched program keeps running.
					proc.Close()
				Catch ex As Exception
					Dim msg As New StringBuilder()
					msg.AppendLine(ex.Message)

					If data._path <> String.Empty Then
						msg.AppendLine()
						msg.AppendLine("File:")
						msg.AppendLine(data._path)
					End If
					If data._args <> String.Empty Then
						msg.AppendLine()
						msg.AppendLine("Arguments:")
						msg.AppendLine(data._args)
					End If
					If data._verb <> String.Empty Then
						msg.AppendLine()
						msg.AppendLine("Verb:")
						msg.AppendLine(data._verb)
					End If

					' The exception goes to the log as an error, with the context text logged
					' separately as information.
					ErrorLog.ExceptionToFile(ex, Diagnostics.TraceEventType.Error)
					ErrorLog.EntryToFile(msg.ToString(), Diagnostics.TraceEventType.Information)

					MessageBox.Show("Could not start the process for the folwoing reason(s):" _
					  & Environment.NewLine & msg.ToString(), My.Application.Info.Title, _
					   MessageBoxButtons.OK, MessageBoxIcon.Error)
				End Try

			End If
		End If

	End Sub

	Private Sub _worker_RunWorkerCompleted(ByVal sender As System.Object, ByVal e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles _worker.RunWorkerCompleted
		' This runs after DoWork finishes, including after a caught failure, so the instance
		' releases its worker and data either way.
		_worker.Dispose()
		_worker = Nothing
		_args = Nothing
		_path = Nothing
		_verb = Nothing
	End Sub

#End Region

End Class
