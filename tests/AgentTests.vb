''' <summary>
''' Checks the agent characters against the placeholder ones: the collection finds genie and merlin
''' and takes its first character as current when the Agent setting is "Nobody", while
''' SayDateAndTime and Notify make a character speak. Speech is read from the character's open
''' window while PumpUntil waits, and each test disposes its own collection and owner form.
''' </summary>
Public Class AgentTests

    Public Sub New()
        ' The collection looks for the characters under %windir%, here the placeholder folder in stubs.
        UseStubCharacters()
    End Sub

    ''' <summary>
    ''' The text in the character's window, Nothing when no window is there.
    ''' </summary>
    Private Shared Function Spoken(ByVal character As AgentCharacter) As String
        ' The character's window is the open form whose caption equals its Id, and its first
        ' control is taken to hold the spoken text.
        For Each f As Form In Application.OpenForms
            If f.Text = character.Id Then Return f.Controls(0).Text
        Next
        Return Nothing
    End Function

    <Fact>
    Public Sub CollectionFindsCharactersAndCurrentFollowsSetting()
        Dim settings = Global.DesktopAlarmClock.My.MySettings.Default
        Dim saved = settings.Agent
        Using characters As New AgentCharacterReadOnlyCollection
            Assert.Equal({"genie", "merlin"}, characters.Select(Function(c) c.Id).OrderBy(Function(id) id))
            Assert.Equal("Merlin", characters.CurrentCharacter.Name)
            ' All tests share the settings object, so the changed Agent value is put back in
            ' Finally even when an assertion fails.
            Try
                settings.Agent = "Nobody"
                Assert.Same(characters(0), characters.CurrentCharacter)
            Finally
                settings.Agent = saved
            End Try
        End Using
    End Sub

    <Fact>
    Public Sub SayDateAndTimeSpeaksAndHidesAHiddenCharacterAgain()
        Using characters As New AgentCharacterReadOnlyCollection, owner As New Form
            Dim ac = characters.CurrentCharacter
            ac.SayDateAndTime(owner, "It is eight o'clock")
            Assert.True(ac.Visible)
            ' EndsWith is used because the window may show more text before the phrase; ?. gives
            ' Nothing while no window exists, so the wait goes on.
            Assert.True(PumpUntil(Function() Spoken(ac)?.EndsWith("It is eight o'clock")))
            ' the hide request completes and the character is unloaded
            Assert.True(PumpUntil(Function() Spoken(ac) Is Nothing))
            Assert.False(ac.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub NotifySpeaksAndRefusesAnotherNotifyUntilDone()
        Dim settings = Global.DesktopAlarmClock.My.MySettings.Default
        Dim at As New Date(2030, 1, 2, 8, 30, 0)
        Using characters As New AgentCharacterReadOnlyCollection, owner As New Form
            Dim ac = characters.CurrentCharacter
            Dim heard As New List(Of String)
            ' Records each distinct text the window shows while pumping, including Nothing when no
            ' window is open, and ends the wait once the character accepts a notify again.
            Dim listenUntilDone = Function()
                                      If Not heard.Contains(Spoken(ac)) Then heard.Add(Spoken(ac))
                                      Return ac.CanNotify
                                  End Function
            ac.Show(owner)

            ac.Notify("Buy milk", at, AlarmType.Once)
            Assert.False(ac.CanNotify)
            ' This is sent while CanNotify is False, so its text must never appear in heard.
            ac.Notify("Refused", at, AlarmType.Daily)
            Assert.True(PumpUntil(listenUntilDone))
            Assert.Contains(heard, Function(t) t.EndsWith(settings.OnceAgent & " " & at.ToLongDateString() & " " & at.ToShortTimeString() & "."))
            Assert.Contains(heard, Function(t) t.EndsWith("Buy milk"))
            Assert.Contains(heard, Function(t) t.EndsWith(settings.InfoAgent))
            Assert.DoesNotContain(heard, Function(t) t.EndsWith("Refused"))

            ' With an empty message and a Daily alarm, the expected phrase is OthersAgent and the
            ' short time only, without the date.
            ac.Notify(String.Empty, at, AlarmType.Daily)
            Assert.True(PumpUntil(listenUntilDone))
            Assert.Contains(heard, Function(t) t.EndsWith(settings.OthersAgent & " " & at.ToShortTimeString() & "."))

            ac.Hide()
            Assert.True(PumpUntil(Function() Spoken(ac) Is Nothing))
        End Using
    End Sub

End Class
