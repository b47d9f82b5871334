''' <summary>
''' Checks how hotkeys are chosen and shown. A key pressed in HotkeyDialog must reach the Options
''' dialog's label, and Hotkey and HKLabel must render their keys as text.
''' </summary>
Public Class OptionsDialogHotkeyTests

    ''' <summary>
    ''' Opens the Options dialog, clicks a hotkey button and, while the modal HotkeyDialog runs,
    ''' presses Ctrl+Shift+K and then Shift alone, and confirms with OK.
    ''' </summary>
    <Fact>
    Public Sub PressedKeyReachesHotkeyLabel()
        ' The Options dialog is opened with the default clock window already shown.
        ShowClock()
        Using options As New OptionsDialog()
            options.Show()
            options.TabControl1.SelectedTab = options.HotkeyTabPage
            Dim title As String = Nothing
            WhenShown(Of HotkeyDialog)(Sub(dialog)
                                           title = dialog.Text
                                           dialog.HotkeyTextBox_KeyDown(dialog.HotkeyTextBox, New KeyEventArgs(Keys.Control Or Keys.Shift Or Keys.K))
                                           ' Shift alone comes second, yet the label keeps
                                           ' Ctrl+Shift+K. A lone modifier therefore does not
                                           ' replace the last full combination.
                                           dialog.HotkeyTextBox_KeyDown(dialog.HotkeyTextBox, New KeyEventArgs(Keys.Shift Or Keys.ShiftKey))
                                           dialog.OK_Button.PerformClick()
                                       End Sub)
            options.SayDateHKButton.PerformClick()

            Assert.Equal("Hotkey - Say date and time", title)
            Assert.Equal("Ctrl+Shift+K", options.SayDateHkLabel.Text)
            Assert.Equal(100, options.SayDateHkLabel.Hotkey.Id)
        End Using
        CloseAll()
    End Sub

    <Fact>
    Public Sub HotkeyTextShowsModifiersAndNone()
        ' Modifiers are written in the order Ctrl, Shift, Alt, before the key.
        Assert.Equal("Ctrl+Shift+Alt+F5", New Hotkey(1, Keys.Control Or Keys.Shift Or Keys.Alt Or Keys.F5).ToString())
        Dim label As New HKLabel() With {.Hotkey = New Hotkey(1, Keys.None)}
        ' Keys.None reads as None and is coloured red.
        Assert.Equal("None", label.Text)
        Assert.Equal(Color.Red, label.ForeColor)
    End Sub

End Class
