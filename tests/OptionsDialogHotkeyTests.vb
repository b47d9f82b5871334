Public Class OptionsDialogHotkeyTests

    ''' <summary>
    ''' Opens the Options dialog, clicks a hotkey button and, while the modal HotkeyDialog runs,
    ''' presses Ctrl+Shift+K and then Shift alone, and confirms with OK.
    ''' </summary>
    <Fact>
    Public Sub PressedKeyReachesHotkeyLabel()
        Dim mainForm = DesktopAlarmClock.My.MyProject.Forms.ClockForm
        mainForm.ClockSize = 150
        mainForm.BackgroundTimeFont = New Font("Arial", 8.25F)
        mainForm.SymbolsFont = New Font("Arial", 9.75F)
        Using options As New OptionsDialog()
            options.Show()
            options.TabControl1.SelectedTab = options.HotkeyTabPage
            Dim title As String = Nothing
            Dim timer As New Timer() With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       timer.Stop()
                                       Dim dialog = Application.OpenForms.OfType(Of HotkeyDialog)().Single()
                                       title = dialog.Text
                                       dialog.HotkeyTextBox_KeyDown(dialog.HotkeyTextBox, New KeyEventArgs(Keys.Control Or Keys.Shift Or Keys.K))
                                       dialog.HotkeyTextBox_KeyDown(dialog.HotkeyTextBox, New KeyEventArgs(Keys.Shift Or Keys.ShiftKey))
                                       dialog.OK_Button.PerformClick()
                                   End Sub
            timer.Start()
            options.SayDateHKButton.PerformClick()
            timer.Dispose()

            Assert.Equal("Hotkey - Say date and time", title)
            Assert.Equal("Ctrl+Shift+K", options.SayDateHkLabel.Text)
            Assert.Equal(100, options.SayDateHkLabel.Hotkey.Id)
        End Using
    End Sub

    <Fact>
    Public Sub HotkeyTextShowsModifiersAndNone()
        Assert.Equal("Ctrl+Shift+Alt+F5", New Hotkey(1, Keys.Control Or Keys.Shift Or Keys.Alt Or Keys.F5).ToString())
        Dim label As New HKLabel() With {.Hotkey = New Hotkey(1, Keys.None)}
        Assert.Equal("None", label.Text)
        Assert.Equal(Color.Red, label.ForeColor)
    End Sub

End Class
