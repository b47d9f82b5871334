<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EventsInputForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EventsInputForm))
        Me.EventsTimeDateTimePicker = New System.Windows.Forms.DateTimePicker
        Me.HoursComboBox = New System.Windows.Forms.ComboBox
        Me.MinutesComboBox = New System.Windows.Forms.ComboBox
        Me.RemindingNoteTextBox = New System.Windows.Forms.TextBox
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.TableLayoutPanel3 = New System.Windows.Forms.TableLayoutPanel
        Me.EventInfoGroupBox = New System.Windows.Forms.GroupBox
        Me.FileSelectButton = New System.Windows.Forms.Button
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.VerbsComboBox = New System.Windows.Forms.ComboBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.ArgumentsTextBox = New System.Windows.Forms.TextBox
        Me.ArgumentsSelectButton = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.EventsTypeComboBox = New System.Windows.Forms.ComboBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.Label3 = New System.Windows.Forms.Label
        Me.Label2 = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.GroupBox1.SuspendLayout()
        Me.TableLayoutPanel3.SuspendLayout()
        Me.EventInfoGroupBox.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.TableLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'EventsTimeDateTimePicker
        '
        Me.EventsTimeDateTimePicker.CustomFormat = "hh:mm tt"
        Me.EventsTimeDateTimePicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.HelpProvider1.SetHelpString(Me.EventsTimeDateTimePicker, "Indicates the time of the events.")
        Me.EventsTimeDateTimePicker.Location = New System.Drawing.Point(52, 18)
        Me.EventsTimeDateTimePicker.Name = "EventsTimeDateTimePicker"
        Me.HelpProvider1.SetShowHelp(Me.EventsTimeDateTimePicker, True)
        Me.EventsTimeDateTimePicker.ShowUpDown = True
        Me.EventsTimeDateTimePicker.Size = New System.Drawing.Size(73, 20)
        Me.EventsTimeDateTimePicker.TabIndex = 1
        '
        'HoursComboBox
        '
        Me.HoursComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.HoursComboBox.FormattingEnabled = True
        Me.HelpProvider1.SetHelpString(Me.HoursComboBox, "Indicates the number of hour(s) ahead the event should be notified or executed.")
        Me.HoursComboBox.Location = New System.Drawing.Point(275, 19)
        Me.HoursComboBox.Name = "HoursComboBox"
        Me.HelpProvider1.SetShowHelp(Me.HoursComboBox, True)
        Me.HoursComboBox.Size = New System.Drawing.Size(50, 21)
        Me.HoursComboBox.TabIndex = 3
        '
        'MinutesComboBox
        '
        Me.MinutesComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.MinutesComboBox.FormattingEnabled = True
        Me.HelpProvider1.SetHelpString(Me.MinutesComboBox, "Indicates the number of minute(s) ahead the event should be notified or executed.")
        Me.MinutesComboBox.Location = New System.Drawing.Point(275, 46)
        Me.MinutesComboBox.Name = "MinutesComboBox"
        Me.HelpProvider1.SetShowHelp(Me.MinutesComboBox, True)
        Me.MinutesComboBox.Size = New System.Drawing.Size(50, 21)
        Me.MinutesComboBox.TabIndex = 5
        '
        'RemindingNoteTextBox
        '
        Me.RemindingNoteTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider1.SetHelpString(Me.RemindingNoteTextBox, "Indicates one of the following: reminding note, file path or web address for the " & _
                "events.")
        Me.RemindingNoteTextBox.Location = New System.Drawing.Point(6, 39)
        Me.RemindingNoteTextBox.Multiline = True
        Me.RemindingNoteTextBox.Name = "RemindingNoteTextBox"
        Me.RemindingNoteTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.HelpProvider1.SetShowHelp(Me.RemindingNoteTextBox, True)
        Me.RemindingNoteTextBox.Size = New System.Drawing.Size(397, 110)
        Me.RemindingNoteTextBox.TabIndex = 7
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.TableLayoutPanel3)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.EventsTypeComboBox)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.EventsTimeDateTimePicker)
        Me.GroupBox1.Controls.Add(Me.HoursComboBox)
        Me.GroupBox1.Controls.Add(Me.MinutesComboBox)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(433, 465)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Once Events' Values"
        '
        'TableLayoutPanel3
        '
        Me.TableLayoutPanel3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel3.ColumnCount = 1
        Me.TableLayoutPanel3.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel3.Controls.Add(Me.EventInfoGroupBox, 0, 0)
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox2, 0, 2)
        Me.TableLayoutPanel3.Controls.Add(Me.GroupBox3, 0, 1)
        Me.TableLayoutPanel3.Location = New System.Drawing.Point(9, 83)
        Me.TableLayoutPanel3.Name = "TableLayoutPanel3"
        Me.TableLayoutPanel3.RowCount = 3
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel3.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 54.0!))
        Me.TableLayoutPanel3.Size = New System.Drawing.Size(415, 376)
        Me.TableLayoutPanel3.TabIndex = 17
        '
        'EventInfoGroupBox
        '
        Me.EventInfoGroupBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.EventInfoGroupBox.Controls.Add(Me.RemindingNoteTextBox)
        Me.EventInfoGroupBox.Controls.Add(Me.FileSelectButton)
        Me.EventInfoGroupBox.Location = New System.Drawing.Point(3, 3)
        Me.EventInfoGroupBox.Name = "EventInfoGroupBox"
        Me.EventInfoGroupBox.Size = New System.Drawing.Size(409, 155)
        Me.EventInfoGroupBox.TabIndex = 14
        Me.EventInfoGroupBox.TabStop = False
        Me.EventInfoGroupBox.Text = "Reminding Note / File Path / Web Address"
        '
        'FileSelectButton
        '
        Me.FileSelectButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider1.SetHelpString(Me.FileSelectButton, "Select a file.")
        Me.FileSelectButton.Image = CType(resources.GetObject("FileSelectButton.Image"), System.Drawing.Image)
        Me.FileSelectButton.Location = New System.Drawing.Point(380, 10)
        Me.FileSelectButton.Name = "FileSelectButton"
        Me.HelpProvider1.SetShowHelp(Me.FileSelectButton, True)
        Me.FileSelectButton.Size = New System.Drawing.Size(25, 23)
        Me.FileSelectButton.TabIndex = 8
        Me.FileSelectButton.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.VerbsComboBox)
        Me.GroupBox2.Location = New System.Drawing.Point(3, 325)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(409, 46)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Attain"
        '
        'VerbsComboBox
        '
        Me.VerbsComboBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.VerbsComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.VerbsComboBox.FormattingEnabled = True
        Me.HelpProvider1.SetHelpString(Me.VerbsComboBox, "The action to carry out when opening an application or document specified by the f" & _
                "ile name in the ""Reminding Note / File Path"" cell.")
        Me.VerbsComboBox.Location = New System.Drawing.Point(6, 19)
        Me.VerbsComboBox.Name = "VerbsComboBox"
        Me.HelpProvider1.SetShowHelp(Me.VerbsComboBox, True)
        Me.VerbsComboBox.Size = New System.Drawing.Size(397, 21)
        Me.VerbsComboBox.TabIndex = 13
        '
        'GroupBox3
        '
        Me.GroupBox3.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox3.Controls.Add(Me.ArgumentsTextBox)
        Me.GroupBox3.Controls.Add(Me.ArgumentsSelectButton)
        Me.GroupBox3.Location = New System.Drawing.Point(3, 164)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(409, 155)
        Me.GroupBox3.TabIndex = 15
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Arguments  ( 2003 characters maximum )"
        '
        'ArgumentsTextBox
        '
        Me.ArgumentsTextBox.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider1.SetHelpString(Me.ArgumentsTextBox, "Execute one or multiple command-line arguments with file path or web address separ" & _
                "ated by a space.")
        Me.ArgumentsTextBox.Location = New System.Drawing.Point(6, 39)
        Me.ArgumentsTextBox.MaxLength = 2003
        Me.ArgumentsTextBox.Multiline = True
        Me.ArgumentsTextBox.Name = "ArgumentsTextBox"
        Me.ArgumentsTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        Me.HelpProvider1.SetShowHelp(Me.ArgumentsTextBox, True)
        Me.ArgumentsTextBox.Size = New System.Drawing.Size(397, 110)
        Me.ArgumentsTextBox.TabIndex = 9
        '
        'ArgumentsSelectButton
        '
        Me.ArgumentsSelectButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.HelpProvider1.SetHelpString(Me.ArgumentsSelectButton, "Select arguments.")
        Me.ArgumentsSelectButton.Image = CType(resources.GetObject("ArgumentsSelectButton.Image"), System.Drawing.Image)
        Me.ArgumentsSelectButton.Location = New System.Drawing.Point(380, 10)
        Me.ArgumentsSelectButton.Name = "ArgumentsSelectButton"
        Me.HelpProvider1.SetShowHelp(Me.ArgumentsSelectButton, True)
        Me.ArgumentsSelectButton.Size = New System.Drawing.Size(25, 23)
        Me.ArgumentsSelectButton.TabIndex = 11
        Me.ArgumentsSelectButton.UseVisualStyleBackColor = True
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(6, 49)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(40, 13)
        Me.Label5.TabIndex = 6
        Me.Label5.Text = "Action:"
        '
        'EventsTypeComboBox
        '
        Me.EventsTypeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.EventsTypeComboBox.FormattingEnabled = True
        Me.HelpProvider1.SetHelpString(Me.EventsTypeComboBox, "Indicates the action to carry out when the events are due.")
        Me.EventsTypeComboBox.Location = New System.Drawing.Point(52, 46)
        Me.EventsTypeComboBox.Name = "EventsTypeComboBox"
        Me.HelpProvider1.SetShowHelp(Me.EventsTypeComboBox, True)
        Me.EventsTypeComboBox.Size = New System.Drawing.Size(73, 21)
        Me.EventsTypeComboBox.TabIndex = 7
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(6, 22)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(33, 13)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Time:"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(182, 49)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(87, 13)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Minute(s) Before:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(182, 22)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(78, 13)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Hour(s) Before:"
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(290, 488)
        Me.TableLayoutPanel1.Name = "TableLayoutPanel1"
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(155, 29)
        Me.TableLayoutPanel1.TabIndex = 1
        '
        'OK_Button
        '
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.HelpProvider1.SetHelpString(Me.OK_Button, "Apply the input values to the events.")
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Name = "OK_Button"
        Me.HelpProvider1.SetShowHelp(Me.OK_Button, True)
        Me.OK_Button.Size = New System.Drawing.Size(71, 23)
        Me.OK_Button.TabIndex = 0
        Me.OK_Button.Text = "OK"
        Me.OK_Button.UseVisualStyleBackColor = True
        '
        'Cancel_Button
        '
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.HelpProvider1.SetHelpString(Me.Cancel_Button, "Cancel applying the input values.")
        Me.Cancel_Button.Location = New System.Drawing.Point(80, 3)
        Me.Cancel_Button.Name = "Cancel_Button"
        Me.HelpProvider1.SetShowHelp(Me.Cancel_Button, True)
        Me.Cancel_Button.Size = New System.Drawing.Size(72, 23)
        Me.Cancel_Button.TabIndex = 1
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.UseVisualStyleBackColor = True
        '
        'OpenFileDialog1
        '
        '
        'EventsInputForm
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(457, 526)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.Controls.Add(Me.GroupBox1)
        Me.HelpButton = True
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.MinimumSize = New System.Drawing.Size(371, 418)
        Me.Name = "EventsInputForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Desktop Alarm Clock - Input Events' Values"
        Me.TopMost = True
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.TableLayoutPanel3.ResumeLayout(False)
        Me.EventInfoGroupBox.ResumeLayout(False)
        Me.EventInfoGroupBox.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.TableLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents EventsTimeDateTimePicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents HoursComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents MinutesComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents RemindingNoteTextBox As System.Windows.Forms.TextBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents EventsTypeComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents FileSelectButton As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ArgumentsTextBox As System.Windows.Forms.TextBox
    Friend WithEvents ArgumentsSelectButton As System.Windows.Forms.Button
    Friend WithEvents VerbsComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents EventInfoGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents TableLayoutPanel3 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox

End Class
