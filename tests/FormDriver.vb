''' <summary>
''' Drives the program's windows as a user would: answers a modal window once it is shown and
''' pumps the message loop while waiting.
''' </summary>
Friend Module FormDriver

    ''' <summary>
    ''' Sets windir to the stubs' folder that holds the placeholder agent characters.
    ''' </summary>
    Public Sub UseStubCharacters()
        Dim folder As New IO.DirectoryInfo(IO.Path.GetDirectoryName(GetType(FormDriver).Assembly.Location))
        Do Until IO.Directory.Exists(IO.Path.Combine(folder.FullName, "stubs"))
            folder = folder.Parent
        Loop
        Environment.SetEnvironmentVariable("windir", IO.Path.Combine(folder.FullName, "stubs", "AgentObjects", "WINDOWS"))
    End Sub

    Public Function ShowClock() As ClockForm
        UseStubCharacters()
        IO.File.Delete(DatabasePath)
        Dim clock = DesktopAlarmClock.My.MyProject.Forms.ClockForm
        clock.Show()
        Application.DoEvents()
        Return clock
    End Function

    Public ReadOnly Property DatabasePath() As String
        Get
            Dim info = DesktopAlarmClock.My.MyProject.Application.Info
            Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.CommonApplicationData), info.CompanyName, info.ProductName, "ClockDB.mdb")
        End Get
    End Property

    Public Sub CloseAll()
        For Each form In Application.OpenForms.Cast(Of Form)().ToArray()
            form.Dispose()
        Next
        ' Default instances never shown are disposed too, before a finalizer meets them.
        With DesktopAlarmClock.My.MyProject.Forms
            .ClockForm = Nothing
            .EventsForm = Nothing
            .StopwatchForm = Nothing
            .TimeZoneForm = Nothing
        End With
        DesktopAlarmClock.My.MySettings.Default.Reload()
    End Sub

    ''' <summary>
    ''' Runs the action on the first visible window of type T, once the caller's modal loop shows it.
    ''' </summary>
    Public Sub WhenShown(Of T As Form)(ByVal action As Action(Of T))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   Dim form = Application.OpenForms.OfType(Of T)().FirstOrDefault(Function(f) f.Visible)
                                   If form IsNot Nothing Then
                                       timer.Dispose()
                                       action(form)
                                   End If
                               End Sub
        timer.Start()
    End Sub

    ''' <summary>
    ''' Pumps the messages until the condition holds, for at most the given time.
    ''' </summary>
    Public Function PumpUntil(ByVal condition As Func(Of Boolean), Optional ByVal milliseconds As Integer = 20000) As Boolean
        Dim watch = Stopwatch.StartNew()
        Do Until condition()
            If watch.ElapsedMilliseconds > milliseconds Then Return False
            Application.DoEvents()
            Threading.Thread.Sleep(10)
        Loop
        Return True
    End Function

    Public Sub Pump(ByVal milliseconds As Integer)
        PumpUntil(Function() False, milliseconds)
    End Sub

End Module
