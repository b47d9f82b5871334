Partial Class OptionsDialog
    Inherits System.Windows.Forms.Form

    Friend WithEvents TableLayoutPanel1 As System.Windows.Forms.TableLayoutPanel
    Friend WithEvents OK_Button As System.Windows.Forms.Button
    Friend WithEvents Cancel_Button As System.Windows.Forms.Button
    Friend WithEvents AgentsComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents AgentCharactersGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents HandsMotionComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents HelpProvider1 As System.Windows.Forms.HelpProvider
    Friend WithEvents ImageComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ImageButton As System.Windows.Forms.Button
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents HourColorButton As System.Windows.Forms.Button
    Friend WithEvents ColorDialog1 As System.Windows.Forms.ColorDialog
    Friend WithEvents HandsStyleComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents BackgroundTimeCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents BackgroundTimeColorButton As System.Windows.Forms.Button
    Friend WithEvents BigMarkersVisibleCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents ResetButton As System.Windows.Forms.Button
    Friend WithEvents MoreMSComponentsButton As System.Windows.Forms.Button
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents HandsBrushComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents SecondHandVisibleCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents TopMostCheckBox As System.Windows.Forms.CheckBox
    Friend WithEvents DateTimePicker1 As System.Windows.Forms.DateTimePicker
    Friend WithEvents AlarmIntervalPicker As System.Windows.Forms.DateTimePicker
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents ClockTabPage As System.Windows.Forms.TabPage
    Friend WithEvents HandsTabPage As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Label12 As System.Windows.Forms.Label
    Friend WithEvents HourHighlightColorButton As System.Windows.Forms.Button
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents HourLengthUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents HourWidthUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label13 As System.Windows.Forms.Label
    Friend WithEvents GroupBox8 As System.Windows.Forms.GroupBox
    Friend WithEvents MinuteLengthUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents MinuteWidthUpDown As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents Label20 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents MinuteHighlightColorButton As System.Windows.Forms.Button
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents MinuteColorButton As System.Windows.Forms.Button
    Friend WithEvents Label23 As System.Windows.Forms.Label
    Friend WithEvents GroupBox10 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox9 As System.Windows.Forms.GroupBox
    Friend WithEvents SecondLengthUpDown As System.Windows.Forms.NumericUpDown

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.TabControl1 = New System.Windows.Forms.TabControl
        Me.Panel1 = New System.Windows.Forms.Panel
        Me.Clock1 = New AnalogClock.Clock
        Me.Label38 = New System.Windows.Forms.Label
        Me.SizeLabel = New System.Windows.Forms.Label
        Me.TableLayoutPanel1 = New System.Windows.Forms.TableLayoutPanel
        Me.OK_Button = New System.Windows.Forms.Button
        Me.Cancel_Button = New System.Windows.Forms.Button
        Me.ClockTabPage = New System.Windows.Forms.TabPage
        Me.HandsTabPage = New System.Windows.Forms.TabPage
        Me.MarkersTabPage = New System.Windows.Forms.TabPage
        Me.SymbolsTabPage = New System.Windows.Forms.TabPage
        Me.CenterPointTabPage = New System.Windows.Forms.TabPage
        Me.AgentTabPage = New System.Windows.Forms.TabPage
        Me.HotkeyTabPage = New System.Windows.Forms.TabPage
        Me.GroupBox15 = New System.Windows.Forms.GroupBox
        Me.Label3 = New System.Windows.Forms.Label
        Me.ImageComboBox = New System.Windows.Forms.ComboBox
        Me.ImageButton = New System.Windows.Forms.Button
        Me.Label46 = New System.Windows.Forms.Label
        Me.ClockSizeUpDown = New System.Windows.Forms.NumericUpDown
        Me.GroupBox13 = New System.Windows.Forms.GroupBox
        Me.Label47 = New System.Windows.Forms.Label
        Me.LocationXUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label48 = New System.Windows.Forms.Label
        Me.LocationYUpDown = New System.Windows.Forms.NumericUpDown
        Me.GroupBox6 = New System.Windows.Forms.GroupBox
        Me.Label41 = New System.Windows.Forms.Label
        Me.ClockTransparencyUpDown = New System.Windows.Forms.NumericUpDown
        Me.TopMostCheckBox = New System.Windows.Forms.CheckBox
        Me.GroupBox23 = New System.Windows.Forms.GroupBox
        Me.Label33 = New System.Windows.Forms.Label
        Me.AlarmIntervalPicker = New System.Windows.Forms.DateTimePicker
        Me.Label37 = New System.Windows.Forms.Label
        Me.ResetButton = New System.Windows.Forms.Button
        Me.DateTimePicker1 = New System.Windows.Forms.DateTimePicker
        Me.GroupBox14 = New System.Windows.Forms.GroupBox
        Me.BackgroundTimeCheckBox = New System.Windows.Forms.CheckBox
        Me.Label49 = New System.Windows.Forms.Label
        Me.BackgroundTimeColorButton = New System.Windows.Forms.Button
        Me.Label50 = New System.Windows.Forms.Label
        Me.BackgroundTimeFontButton = New System.Windows.Forms.Button
        Me.GroupBox16 = New System.Windows.Forms.GroupBox
        Me.Label42 = New System.Windows.Forms.Label
        Me.Label53 = New System.Windows.Forms.Label
        Me.BackgroundTimeOffsetXUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label52 = New System.Windows.Forms.Label
        Me.BackgroundTimeOffsetYUpDown = New System.Windows.Forms.NumericUpDown
        Me.GroupBox20 = New System.Windows.Forms.GroupBox
        Me.Label64 = New System.Windows.Forms.Label
        Me.DigitalTimeColorButton = New System.Windows.Forms.Button
        Me.Label56 = New System.Windows.Forms.Label
        Me.GroupBox17 = New System.Windows.Forms.GroupBox
        Me.MoreMSComponentsButton = New System.Windows.Forms.Button
        Me.CheckUpdateButton = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.Label1 = New System.Windows.Forms.Label
        Me.HandsMotionComboBox = New System.Windows.Forms.ComboBox
        Me.Label8 = New System.Windows.Forms.Label
        Me.HandsStyleComboBox = New System.Windows.Forms.ComboBox
        Me.Label23 = New System.Windows.Forms.Label
        Me.HandsTailLengthUpDown = New System.Windows.Forms.NumericUpDown
        Me.SecondHandVisibleCheckBox = New System.Windows.Forms.CheckBox
        Me.GroupBox4 = New System.Windows.Forms.GroupBox
        Me.Label4 = New System.Windows.Forms.Label
        Me.HourColorButton = New System.Windows.Forms.Button
        Me.Label12 = New System.Windows.Forms.Label
        Me.HourHighlightColorButton = New System.Windows.Forms.Button
        Me.Label11 = New System.Windows.Forms.Label
        Me.HourLengthUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label13 = New System.Windows.Forms.Label
        Me.HourWidthUpDown = New System.Windows.Forms.NumericUpDown
        Me.GroupBox10 = New System.Windows.Forms.GroupBox
        Me.Label2 = New System.Windows.Forms.Label
        Me.HandsBrushComboBox = New System.Windows.Forms.ComboBox
        Me.Label65 = New System.Windows.Forms.Label
        Me.HandsBrushModeComboBox = New System.Windows.Forms.ComboBox
        Me.GroupBox8 = New System.Windows.Forms.GroupBox
        Me.Label22 = New System.Windows.Forms.Label
        Me.MinuteColorButton = New System.Windows.Forms.Button
        Me.Label21 = New System.Windows.Forms.Label
        Me.MinuteHighlightColorButton = New System.Windows.Forms.Button
        Me.Label19 = New System.Windows.Forms.Label
        Me.MinuteLengthUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label20 = New System.Windows.Forms.Label
        Me.MinuteWidthUpDown = New System.Windows.Forms.NumericUpDown
        Me.GroupBox9 = New System.Windows.Forms.GroupBox
        Me.Label16 = New System.Windows.Forms.Label
        Me.SecondColorButton = New System.Windows.Forms.Button
        Me.Label15 = New System.Windows.Forms.Label
        Me.SecondHighlightColorButton = New System.Windows.Forms.Button
        Me.Label14 = New System.Windows.Forms.Label
        Me.SecondLengthUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label17 = New System.Windows.Forms.Label
        Me.SecondWidthUpDown = New System.Windows.Forms.NumericUpDown
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.BigMarkersVisibleCheckBox = New System.Windows.Forms.CheckBox
        Me.Label24 = New System.Windows.Forms.Label
        Me.BigMarkersColorButton = New System.Windows.Forms.Button
        Me.Label18 = New System.Windows.Forms.Label
        Me.BigMarkersHighlightColorButton = New System.Windows.Forms.Button
        Me.Label5 = New System.Windows.Forms.Label
        Me.BigMarkersLengthUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label6 = New System.Windows.Forms.Label
        Me.BigMarkersWidthUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label35 = New System.Windows.Forms.Label
        Me.BigMarkersRadiusUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label7 = New System.Windows.Forms.Label
        Me.BigMarkersStyleComboBox = New System.Windows.Forms.ComboBox
        Me.Label25 = New System.Windows.Forms.Label
        Me.BigMarkersViewComboBox = New System.Windows.Forms.ComboBox
        Me.GroupBox19 = New System.Windows.Forms.GroupBox
        Me.SmallMarkersVisibleCheckBox = New System.Windows.Forms.CheckBox
        Me.Label62 = New System.Windows.Forms.Label
        Me.SmallMarkersColorButton = New System.Windows.Forms.Button
        Me.Label61 = New System.Windows.Forms.Label
        Me.SmallMarkersHighlightColorButton = New System.Windows.Forms.Button
        Me.Label59 = New System.Windows.Forms.Label
        Me.SmallMarkersLengthUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label60 = New System.Windows.Forms.Label
        Me.SmallMarkersWidthUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label55 = New System.Windows.Forms.Label
        Me.SmallMarkersRadiusUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label58 = New System.Windows.Forms.Label
        Me.SmallMarkersStyleComboBox = New System.Windows.Forms.ComboBox
        Me.GroupBox11 = New System.Windows.Forms.GroupBox
        Me.Label9 = New System.Windows.Forms.Label
        Me.MarkersBrushComboBox = New System.Windows.Forms.ComboBox
        Me.Label66 = New System.Windows.Forms.Label
        Me.MarkersBrushModeComboBox = New System.Windows.Forms.ComboBox
        Me.GroupBox12 = New System.Windows.Forms.GroupBox
        Me.SymbolsVisibleCheckBox = New System.Windows.Forms.CheckBox
        Me.SymbolsUpRightCheckBox = New System.Windows.Forms.CheckBox
        Me.Label44 = New System.Windows.Forms.Label
        Me.SymbolsColorButton = New System.Windows.Forms.Button
        Me.Label43 = New System.Windows.Forms.Label
        Me.SymbolsHighlightColorButton = New System.Windows.Forms.Button
        Me.Label10 = New System.Windows.Forms.Label
        Me.SymbolsFontButton = New System.Windows.Forms.Button
        Me.Label36 = New System.Windows.Forms.Label
        Me.SymbolsRadiusUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label40 = New System.Windows.Forms.Label
        Me.SymbolsStyleComboBox = New System.Windows.Forms.ComboBox
        Me.Label39 = New System.Windows.Forms.Label
        Me.SymbolsViewComboBox = New System.Windows.Forms.ComboBox
        Me.GroupBox18 = New System.Windows.Forms.GroupBox
        Me.Label54 = New System.Windows.Forms.Label
        Me.SymbolsOffsetXUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label51 = New System.Windows.Forms.Label
        Me.SymbolsOffsetYUpDown = New System.Windows.Forms.NumericUpDown
        Me.GroupBox21 = New System.Windows.Forms.GroupBox
        Me.Label26 = New System.Windows.Forms.Label
        Me.SymbolsBrushComboBox = New System.Windows.Forms.ComboBox
        Me.Label30 = New System.Windows.Forms.Label
        Me.SymbolsBrushModeComboBox = New System.Windows.Forms.ComboBox
        Me.GroupBox5 = New System.Windows.Forms.GroupBox
        Me.Label29 = New System.Windows.Forms.Label
        Me.CenterColorButton = New System.Windows.Forms.Button
        Me.Label28 = New System.Windows.Forms.Label
        Me.CenterHighlightColorButton = New System.Windows.Forms.Button
        Me.Label27 = New System.Windows.Forms.Label
        Me.CenterRadiusUpDown = New System.Windows.Forms.NumericUpDown
        Me.Label45 = New System.Windows.Forms.Label
        Me.CenterStyleComboBox = New System.Windows.Forms.ComboBox
        Me.GroupBox22 = New System.Windows.Forms.GroupBox
        Me.Label31 = New System.Windows.Forms.Label
        Me.CenterBrushComboBox = New System.Windows.Forms.ComboBox
        Me.Label32 = New System.Windows.Forms.Label
        Me.CenterBrushModeComboBox = New System.Windows.Forms.ComboBox
        Me.AgentCharactersGroupBox = New System.Windows.Forms.GroupBox
        Me.Label34 = New System.Windows.Forms.Label
        Me.AgentsComboBox = New System.Windows.Forms.ComboBox
        Me.Label73 = New System.Windows.Forms.Label
        Me.AgentDateTimeGroupBox = New System.Windows.Forms.GroupBox
        Me.Label57 = New System.Windows.Forms.Label
        Me.TodayAgentTextBox = New System.Windows.Forms.TextBox
        Me.Label63 = New System.Windows.Forms.Label
        Me.TimeAgentTextBox = New System.Windows.Forms.TextBox
        Me.Label70 = New System.Windows.Forms.Label
        Me.AgentNotifyGroupBox = New System.Windows.Forms.GroupBox
        Me.Label67 = New System.Windows.Forms.Label
        Me.OnceAgentTextBox = New System.Windows.Forms.TextBox
        Me.Label68 = New System.Windows.Forms.Label
        Me.OthersAgentTextBox = New System.Windows.Forms.TextBox
        Me.Label69 = New System.Windows.Forms.Label
        Me.InfoAgentTextBox = New System.Windows.Forms.TextBox
        Me.Label71 = New System.Windows.Forms.Label
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.Label72 = New System.Windows.Forms.Label
        Me.HotkeyTableLayoutPanel = New System.Windows.Forms.TableLayoutPanel
        Me.Label74 = New System.Windows.Forms.Label
        Me.SayDateHkLabel = New HKLabel
        Me.SayDateHKButton = New System.Windows.Forms.Button
        Me.Label75 = New System.Windows.Forms.Label
        Me.AlwaysTopHkLabel = New HKLabel
        Me.AlwaysTopHKButton = New System.Windows.Forms.Button
        Me.Label76 = New System.Windows.Forms.Label
        Me.ToFrontHkLabel = New HKLabel
        Me.ToFrontHKButton = New System.Windows.Forms.Button
        Me.Label77 = New System.Windows.Forms.Label
        Me.SendBackHkLabel = New HKLabel
        Me.SendBackHKButton = New System.Windows.Forms.Button
        Me.Label78 = New System.Windows.Forms.Label
        Me.CalendarHkLabel = New HKLabel
        Me.CalendarHKButton = New System.Windows.Forms.Button
        Me.Label79 = New System.Windows.Forms.Label
        Me.EventsHkLabel = New HKLabel
        Me.EventsHKButton = New System.Windows.Forms.Button
        Me.Label80 = New System.Windows.Forms.Label
        Me.StopwatchHkLabel = New HKLabel
        Me.StopwatchHKButton = New System.Windows.Forms.Button
        Me.Label81 = New System.Windows.Forms.Label
        Me.TimeZonesHkLabel = New HKLabel
        Me.TimeZoneHKButton = New System.Windows.Forms.Button
        Me.Label82 = New System.Windows.Forms.Label
        Me.OptionsHkLabel = New HKLabel
        Me.OptionsHKButton = New System.Windows.Forms.Button
        Me.HelpProvider1 = New System.Windows.Forms.HelpProvider
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog
        Me.FontDialog1 = New System.Windows.Forms.FontDialog
        Me.SuspendLayout()
        '
        'TabControl1
        '
        Me.TabControl1.Location = New System.Drawing.Point(12, 12)
        Me.TabControl1.Size = New System.Drawing.Size(450, 440)
        Me.TabControl1.Controls.Add(Me.ClockTabPage)
        Me.TabControl1.Controls.Add(Me.HandsTabPage)
        Me.TabControl1.Controls.Add(Me.MarkersTabPage)
        Me.TabControl1.Controls.Add(Me.SymbolsTabPage)
        Me.TabControl1.Controls.Add(Me.CenterPointTabPage)
        Me.TabControl1.Controls.Add(Me.AgentTabPage)
        Me.TabControl1.Controls.Add(Me.HotkeyTabPage)
        '
        'ClockTabPage
        '
        Me.ClockTabPage.Text = "Clock"
        Me.ClockTabPage.UseVisualStyleBackColor = True
        Me.ClockTabPage.Controls.Add(Me.GroupBox15)
        Me.ClockTabPage.Controls.Add(Me.GroupBox13)
        Me.ClockTabPage.Controls.Add(Me.GroupBox6)
        Me.ClockTabPage.Controls.Add(Me.GroupBox23)
        Me.ClockTabPage.Controls.Add(Me.ResetButton)
        Me.ClockTabPage.Controls.Add(Me.DateTimePicker1)
        Me.ClockTabPage.Controls.Add(Me.GroupBox14)
        Me.ClockTabPage.Controls.Add(Me.GroupBox16)
        Me.ClockTabPage.Controls.Add(Me.GroupBox20)
        Me.ClockTabPage.Controls.Add(Me.GroupBox17)
        '
        'GroupBox15
        '
        Me.GroupBox15.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox15.Size = New System.Drawing.Size(212, 80)
        Me.GroupBox15.Text = "Clock"
        Me.GroupBox15.Controls.Add(Me.Label3)
        Me.GroupBox15.Controls.Add(Me.ImageComboBox)
        Me.GroupBox15.Controls.Add(Me.ImageButton)
        Me.GroupBox15.Controls.Add(Me.Label46)
        Me.GroupBox15.Controls.Add(Me.ClockSizeUpDown)
        Me.Label3.Location = New System.Drawing.Point(10, 22)
        Me.Label3.Text = "Image"
        Me.Label3.AutoSize = True
        Me.ImageComboBox.Location = New System.Drawing.Point(60, 18)
        Me.ImageComboBox.Size = New System.Drawing.Size(110, 21)
        Me.ImageComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ImageButton.Location = New System.Drawing.Point(174, 18)
        Me.ImageButton.Size = New System.Drawing.Size(28, 23)
        Me.ImageButton.Text = "..."
        Me.Label46.Location = New System.Drawing.Point(10, 48)
        Me.Label46.Text = "Size"
        Me.Label46.AutoSize = True
        Me.ClockSizeUpDown.Location = New System.Drawing.Point(60, 44)
        Me.ClockSizeUpDown.Size = New System.Drawing.Size(70, 20)
        '
        'GroupBox13
        '
        Me.GroupBox13.Location = New System.Drawing.Point(6, 92)
        Me.GroupBox13.Size = New System.Drawing.Size(212, 80)
        Me.GroupBox13.Text = "Location (pixels)"
        Me.GroupBox13.Controls.Add(Me.Label47)
        Me.GroupBox13.Controls.Add(Me.LocationXUpDown)
        Me.GroupBox13.Controls.Add(Me.Label48)
        Me.GroupBox13.Controls.Add(Me.LocationYUpDown)
        Me.Label47.Location = New System.Drawing.Point(10, 22)
        Me.Label47.Text = "X"
        Me.Label47.AutoSize = True
        Me.LocationXUpDown.Location = New System.Drawing.Point(60, 18)
        Me.LocationXUpDown.Size = New System.Drawing.Size(80, 20)
        Me.Label48.Location = New System.Drawing.Point(10, 48)
        Me.Label48.Text = "Y"
        Me.Label48.AutoSize = True
        Me.LocationYUpDown.Location = New System.Drawing.Point(60, 44)
        Me.LocationYUpDown.Size = New System.Drawing.Size(80, 20)
        '
        'GroupBox6
        '
        Me.GroupBox6.Location = New System.Drawing.Point(6, 178)
        Me.GroupBox6.Size = New System.Drawing.Size(212, 80)
        Me.GroupBox6.Text = "Window"
        Me.GroupBox6.Controls.Add(Me.Label41)
        Me.GroupBox6.Controls.Add(Me.ClockTransparencyUpDown)
        Me.GroupBox6.Controls.Add(Me.TopMostCheckBox)
        Me.Label41.Location = New System.Drawing.Point(10, 22)
        Me.Label41.Text = "Transparency (%)"
        Me.Label41.AutoSize = True
        Me.ClockTransparencyUpDown.Location = New System.Drawing.Point(110, 18)
        Me.ClockTransparencyUpDown.Size = New System.Drawing.Size(60, 20)
        Me.ClockTransparencyUpDown.Maximum = 100
        Me.TopMostCheckBox.Location = New System.Drawing.Point(10, 46)
        Me.TopMostCheckBox.Size = New System.Drawing.Size(192, 20)
        Me.TopMostCheckBox.Text = "Always on top"
        '
        'GroupBox23
        '
        Me.GroupBox23.Location = New System.Drawing.Point(6, 264)
        Me.GroupBox23.Size = New System.Drawing.Size(212, 80)
        Me.GroupBox23.Text = "Alarm"
        Me.GroupBox23.Controls.Add(Me.Label33)
        Me.GroupBox23.Controls.Add(Me.AlarmIntervalPicker)
        Me.GroupBox23.Controls.Add(Me.Label37)
        Me.Label33.Location = New System.Drawing.Point(10, 22)
        Me.Label33.Text = "Repeat every"
        Me.Label33.AutoSize = True
        Me.AlarmIntervalPicker.Location = New System.Drawing.Point(110, 18)
        Me.AlarmIntervalPicker.Size = New System.Drawing.Size(60, 20)
        Me.AlarmIntervalPicker.CustomFormat = "HH:mm"
        Me.AlarmIntervalPicker.Format = System.Windows.Forms.DateTimePickerFormat.Custom
        Me.AlarmIntervalPicker.ShowUpDown = True
        Me.Label37.Location = New System.Drawing.Point(10, 48)
        Me.Label37.Text = "(hours:minutes, until acknowledged)"
        Me.Label37.AutoSize = True
        Me.ResetButton.Location = New System.Drawing.Point(6, 354)
        Me.ResetButton.Size = New System.Drawing.Size(90, 23)
        Me.ResetButton.Text = "Reset"
        Me.DateTimePicker1.Location = New System.Drawing.Point(106, 354)
        Me.DateTimePicker1.Size = New System.Drawing.Size(100, 20)
        Me.DateTimePicker1.Visible = False
        '
        'GroupBox14
        '
        Me.GroupBox14.Location = New System.Drawing.Point(224, 6)
        Me.GroupBox14.Size = New System.Drawing.Size(212, 106)
        Me.GroupBox14.Text = "Background time"
        Me.GroupBox14.Controls.Add(Me.BackgroundTimeCheckBox)
        Me.GroupBox14.Controls.Add(Me.Label49)
        Me.GroupBox14.Controls.Add(Me.BackgroundTimeColorButton)
        Me.GroupBox14.Controls.Add(Me.Label50)
        Me.GroupBox14.Controls.Add(Me.BackgroundTimeFontButton)
        Me.BackgroundTimeCheckBox.Location = New System.Drawing.Point(10, 20)
        Me.BackgroundTimeCheckBox.Size = New System.Drawing.Size(192, 20)
        Me.BackgroundTimeCheckBox.Text = "Show the time on the dial"
        Me.Label49.Location = New System.Drawing.Point(10, 48)
        Me.Label49.Text = "Color"
        Me.Label49.AutoSize = True
        Me.BackgroundTimeColorButton.Location = New System.Drawing.Point(60, 44)
        Me.BackgroundTimeColorButton.Size = New System.Drawing.Size(60, 23)
        Me.Label50.Location = New System.Drawing.Point(10, 74)
        Me.Label50.Text = "Font"
        Me.Label50.AutoSize = True
        Me.BackgroundTimeFontButton.Location = New System.Drawing.Point(60, 70)
        Me.BackgroundTimeFontButton.Size = New System.Drawing.Size(140, 23)
        '
        'GroupBox16
        '
        Me.GroupBox16.Location = New System.Drawing.Point(224, 118)
        Me.GroupBox16.Size = New System.Drawing.Size(212, 106)
        Me.GroupBox16.Text = "Background time offset"
        Me.GroupBox16.Controls.Add(Me.Label42)
        Me.GroupBox16.Controls.Add(Me.Label53)
        Me.GroupBox16.Controls.Add(Me.BackgroundTimeOffsetXUpDown)
        Me.GroupBox16.Controls.Add(Me.Label52)
        Me.GroupBox16.Controls.Add(Me.BackgroundTimeOffsetYUpDown)
        Me.Label42.Location = New System.Drawing.Point(10, 22)
        Me.Label42.Text = "In percent of the radius"
        Me.Label42.AutoSize = True
        Me.Label53.Location = New System.Drawing.Point(10, 48)
        Me.Label53.Text = "X"
        Me.Label53.AutoSize = True
        Me.BackgroundTimeOffsetXUpDown.Location = New System.Drawing.Point(60, 44)
        Me.BackgroundTimeOffsetXUpDown.Size = New System.Drawing.Size(70, 20)
        Me.BackgroundTimeOffsetXUpDown.Minimum = -200
        Me.BackgroundTimeOffsetXUpDown.Maximum = 200
        Me.Label52.Location = New System.Drawing.Point(10, 74)
        Me.Label52.Text = "Y"
        Me.Label52.AutoSize = True
        Me.BackgroundTimeOffsetYUpDown.Location = New System.Drawing.Point(60, 70)
        Me.BackgroundTimeOffsetYUpDown.Size = New System.Drawing.Size(70, 20)
        Me.BackgroundTimeOffsetYUpDown.Minimum = -200
        Me.BackgroundTimeOffsetYUpDown.Maximum = 200
        '
        'GroupBox20
        '
        Me.GroupBox20.Location = New System.Drawing.Point(224, 230)
        Me.GroupBox20.Size = New System.Drawing.Size(212, 80)
        Me.GroupBox20.Text = "Digital time"
        Me.GroupBox20.Controls.Add(Me.Label64)
        Me.GroupBox20.Controls.Add(Me.DigitalTimeColorButton)
        Me.GroupBox20.Controls.Add(Me.Label56)
        Me.Label64.Location = New System.Drawing.Point(10, 22)
        Me.Label64.Text = "Color"
        Me.Label64.AutoSize = True
        Me.DigitalTimeColorButton.Location = New System.Drawing.Point(60, 18)
        Me.DigitalTimeColorButton.Size = New System.Drawing.Size(60, 23)
        Me.Label56.Location = New System.Drawing.Point(10, 48)
        Me.Label56.Text = "Stopwatch and time zones"
        Me.Label56.AutoSize = True
        '
        'GroupBox17
        '
        Me.GroupBox17.Location = New System.Drawing.Point(224, 316)
        Me.GroupBox17.Size = New System.Drawing.Size(212, 80)
        Me.GroupBox17.Text = "More"
        Me.GroupBox17.Controls.Add(Me.MoreMSComponentsButton)
        Me.GroupBox17.Controls.Add(Me.CheckUpdateButton)
        Me.MoreMSComponentsButton.Location = New System.Drawing.Point(10, 18)
        Me.MoreMSComponentsButton.Size = New System.Drawing.Size(190, 23)
        Me.MoreMSComponentsButton.Text = "More MS components"
        Me.CheckUpdateButton.Location = New System.Drawing.Point(10, 44)
        Me.CheckUpdateButton.Size = New System.Drawing.Size(190, 23)
        Me.CheckUpdateButton.Text = "Check for updates"
        '
        'HandsTabPage
        '
        Me.HandsTabPage.Text = "Hands"
        Me.HandsTabPage.UseVisualStyleBackColor = True
        Me.HandsTabPage.Controls.Add(Me.GroupBox1)
        Me.HandsTabPage.Controls.Add(Me.GroupBox4)
        Me.HandsTabPage.Controls.Add(Me.GroupBox10)
        Me.HandsTabPage.Controls.Add(Me.GroupBox8)
        Me.HandsTabPage.Controls.Add(Me.GroupBox9)
        '
        'GroupBox1
        '
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Size = New System.Drawing.Size(212, 132)
        Me.GroupBox1.Text = "Hands"
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Controls.Add(Me.HandsMotionComboBox)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.HandsStyleComboBox)
        Me.GroupBox1.Controls.Add(Me.Label23)
        Me.GroupBox1.Controls.Add(Me.HandsTailLengthUpDown)
        Me.GroupBox1.Controls.Add(Me.SecondHandVisibleCheckBox)
        Me.Label1.Location = New System.Drawing.Point(10, 22)
        Me.Label1.Text = "Motion"
        Me.Label1.AutoSize = True
        Me.HandsMotionComboBox.Location = New System.Drawing.Point(110, 18)
        Me.HandsMotionComboBox.Size = New System.Drawing.Size(92, 21)
        Me.HandsMotionComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Label8.Location = New System.Drawing.Point(10, 48)
        Me.Label8.Text = "Style"
        Me.Label8.AutoSize = True
        Me.HandsStyleComboBox.Location = New System.Drawing.Point(110, 44)
        Me.HandsStyleComboBox.Size = New System.Drawing.Size(92, 21)
        Me.HandsStyleComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Label23.Location = New System.Drawing.Point(10, 74)
        Me.Label23.Text = "Tail length (%)"
        Me.Label23.AutoSize = True
        Me.HandsTailLengthUpDown.Location = New System.Drawing.Point(110, 70)
        Me.HandsTailLengthUpDown.Size = New System.Drawing.Size(60, 20)
        Me.HandsTailLengthUpDown.DecimalPlaces = 1
        Me.HandsTailLengthUpDown.Maximum = 100
        Me.SecondHandVisibleCheckBox.Location = New System.Drawing.Point(10, 98)
        Me.SecondHandVisibleCheckBox.Size = New System.Drawing.Size(192, 20)
        Me.SecondHandVisibleCheckBox.Text = "Show the second hand"
        Me.SecondHandVisibleCheckBox.Checked = True
        '
        'GroupBox4
        '
        Me.GroupBox4.Location = New System.Drawing.Point(6, 144)
        Me.GroupBox4.Size = New System.Drawing.Size(212, 132)
        Me.GroupBox4.Text = "Hour hand"
        Me.GroupBox4.Controls.Add(Me.Label4)
        Me.GroupBox4.Controls.Add(Me.HourColorButton)
        Me.GroupBox4.Controls.Add(Me.Label12)
        Me.GroupBox4.Controls.Add(Me.HourHighlightColorButton)
        Me.GroupBox4.Controls.Add(Me.Label11)
        Me.GroupBox4.Controls.Add(Me.HourLengthUpDown)
        Me.GroupBox4.Controls.Add(Me.Label13)
        Me.GroupBox4.Controls.Add(Me.HourWidthUpDown)
        Me.Label4.Location = New System.Drawing.Point(10, 22)
        Me.Label4.Text = "Color"
        Me.Label4.AutoSize = True
        Me.HourColorButton.Location = New System.Drawing.Point(110, 18)
        Me.HourColorButton.Size = New System.Drawing.Size(60, 23)
        Me.Label12.Location = New System.Drawing.Point(10, 48)
        Me.Label12.Text = "Highlight color"
        Me.Label12.AutoSize = True
        Me.HourHighlightColorButton.Location = New System.Drawing.Point(110, 44)
        Me.HourHighlightColorButton.Size = New System.Drawing.Size(60, 23)
        Me.Label11.Location = New System.Drawing.Point(10, 74)
        Me.Label11.Text = "Length (%)"
        Me.Label11.AutoSize = True
        Me.HourLengthUpDown.Location = New System.Drawing.Point(110, 70)
        Me.HourLengthUpDown.Size = New System.Drawing.Size(60, 20)
        Me.HourLengthUpDown.DecimalPlaces = 1
        Me.HourLengthUpDown.Maximum = 100
        Me.Label13.Location = New System.Drawing.Point(10, 100)
        Me.Label13.Text = "Width"
        Me.Label13.AutoSize = True
        Me.HourWidthUpDown.Location = New System.Drawing.Point(110, 96)
        Me.HourWidthUpDown.Size = New System.Drawing.Size(60, 20)
        Me.HourWidthUpDown.DecimalPlaces = 1
        Me.HourWidthUpDown.Increment = 0.5D
        Me.HourWidthUpDown.Maximum = 50
        '
        'GroupBox10
        '
        Me.GroupBox10.Location = New System.Drawing.Point(224, 6)
        Me.GroupBox10.Size = New System.Drawing.Size(212, 80)
        Me.GroupBox10.Text = "Brush"
        Me.GroupBox10.Controls.Add(Me.Label2)
        Me.GroupBox10.Controls.Add(Me.HandsBrushComboBox)
        Me.GroupBox10.Controls.Add(Me.Label65)
        Me.GroupBox10.Controls.Add(Me.HandsBrushModeComboBox)
        Me.Label2.Location = New System.Drawing.Point(10, 22)
        Me.Label2.Text = "Brush"
        Me.Label2.AutoSize = True
        Me.HandsBrushComboBox.Location = New System.Drawing.Point(60, 18)
        Me.HandsBrushComboBox.Size = New System.Drawing.Size(140, 21)
        Me.HandsBrushComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Label65.Location = New System.Drawing.Point(10, 48)
        Me.Label65.Text = "Mode"
        Me.Label65.AutoSize = True
        Me.HandsBrushModeComboBox.Location = New System.Drawing.Point(60, 44)
        Me.HandsBrushModeComboBox.Size = New System.Drawing.Size(140, 21)
        Me.HandsBrushModeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'GroupBox8
        '
        Me.GroupBox8.Location = New System.Drawing.Point(224, 92)
        Me.GroupBox8.Size = New System.Drawing.Size(212, 132)
        Me.GroupBox8.Text = "Minute hand"
        Me.GroupBox8.Controls.Add(Me.Label22)
        Me.GroupBox8.Controls.Add(Me.MinuteColorButton)
        Me.GroupBox8.Controls.Add(Me.Label21)
        Me.GroupBox8.Controls.Add(Me.MinuteHighlightColorButton)
        Me.GroupBox8.Controls.Add(Me.Label19)
        Me.GroupBox8.Controls.Add(Me.MinuteLengthUpDown)
        Me.GroupBox8.Controls.Add(Me.Label20)
        Me.GroupBox8.Controls.Add(Me.MinuteWidthUpDown)
        Me.Label22.Location = New System.Drawing.Point(10, 22)
        Me.Label22.Text = "Color"
        Me.Label22.AutoSize = True
        Me.MinuteColorButton.Location = New System.Drawing.Point(110, 18)
        Me.MinuteColorButton.Size = New System.Drawing.Size(60, 23)
        Me.Label21.Location = New System.Drawing.Point(10, 48)
        Me.Label21.Text = "Highlight color"
        Me.Label21.AutoSize = True
        Me.MinuteHighlightColorButton.Location = New System.Drawing.Point(110, 44)
        Me.MinuteHighlightColorButton.Size = New System.Drawing.Size(60, 23)
        Me.Label19.Location = New System.Drawing.Point(10, 74)
        Me.Label19.Text = "Length (%)"
        Me.Label19.AutoSize = True
        Me.MinuteLengthUpDown.Location = New System.Drawing.Point(110, 70)
        Me.MinuteLengthUpDown.Size = New System.Drawing.Size(60, 20)
        Me.MinuteLengthUpDown.DecimalPlaces = 1
        Me.MinuteLengthUpDown.Maximum = 100
        Me.Label20.Location = New System.Drawing.Point(10, 100)
        Me.Label20.Text = "Width"
        Me.Label20.AutoSize = True
        Me.MinuteWidthUpDown.Location = New System.Drawing.Point(110, 96)
        Me.MinuteWidthUpDown.Size = New System.Drawing.Size(60, 20)
        Me.MinuteWidthUpDown.DecimalPlaces = 1
        Me.MinuteWidthUpDown.Increment = 0.5D
        Me.MinuteWidthUpDown.Maximum = 50
        '
        'GroupBox9
        '
        Me.GroupBox9.Location = New System.Drawing.Point(224, 230)
        Me.GroupBox9.Size = New System.Drawing.Size(212, 132)
        Me.GroupBox9.Text = "Second hand"
        Me.GroupBox9.Controls.Add(Me.Label16)
        Me.GroupBox9.Controls.Add(Me.SecondColorButton)
        Me.GroupBox9.Controls.Add(Me.Label15)
        Me.GroupBox9.Controls.Add(Me.SecondHighlightColorButton)
        Me.GroupBox9.Controls.Add(Me.Label14)
        Me.GroupBox9.Controls.Add(Me.SecondLengthUpDown)
        Me.GroupBox9.Controls.Add(Me.Label17)
        Me.GroupBox9.Controls.Add(Me.SecondWidthUpDown)
        Me.Label16.Location = New System.Drawing.Point(10, 22)
        Me.Label16.Text = "Color"
        Me.Label16.AutoSize = True
        Me.SecondColorButton.Location = New System.Drawing.Point(110, 18)
        Me.SecondColorButton.Size = New System.Drawing.Size(60, 23)
        Me.Label15.Location = New System.Drawing.Point(10, 48)
        Me.Label15.Text = "Highlight color"
        Me.Label15.AutoSize = True
        Me.SecondHighlightColorButton.Location = New System.Drawing.Point(110, 44)
        Me.SecondHighlightColorButton.Size = New System.Drawing.Size(60, 23)
        Me.Label14.Location = New System.Drawing.Point(10, 74)
        Me.Label14.Text = "Length (%)"
        Me.Label14.AutoSize = True
        Me.SecondLengthUpDown.Location = New System.Drawing.Point(110, 70)
        Me.SecondLengthUpDown.Size = New System.Drawing.Size(60, 20)
        Me.SecondLengthUpDown.DecimalPlaces = 1
        Me.SecondLengthUpDown.Maximum = 100
        Me.Label17.Location = New System.Drawing.Point(10, 100)
        Me.Label17.Text = "Width"
        Me.Label17.AutoSize = True
        Me.SecondWidthUpDown.Location = New System.Drawing.Point(110, 96)
        Me.SecondWidthUpDown.Size = New System.Drawing.Size(60, 20)
        Me.SecondWidthUpDown.DecimalPlaces = 1
        Me.SecondWidthUpDown.Increment = 0.5D
        Me.SecondWidthUpDown.Maximum = 50
        '
        'MarkersTabPage
        '
        Me.MarkersTabPage.Text = "Markers"
        Me.MarkersTabPage.UseVisualStyleBackColor = True
        Me.MarkersTabPage.Controls.Add(Me.GroupBox3)
        Me.MarkersTabPage.Controls.Add(Me.GroupBox19)
        Me.MarkersTabPage.Controls.Add(Me.GroupBox11)
        '
        'GroupBox3
        '
        Me.GroupBox3.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox3.Size = New System.Drawing.Size(212, 236)
        Me.GroupBox3.Text = "Big markers"
        Me.GroupBox3.Controls.Add(Me.BigMarkersVisibleCheckBox)
        Me.GroupBox3.Controls.Add(Me.Label24)
        Me.GroupBox3.Controls.Add(Me.BigMarkersColorButton)
        Me.GroupBox3.Controls.Add(Me.Label18)
        Me.GroupBox3.Controls.Add(Me.BigMarkersHighlightColorButton)
        Me.GroupBox3.Controls.Add(Me.Label5)
        Me.GroupBox3.Controls.Add(Me.BigMarkersLengthUpDown)
        Me.GroupBox3.Controls.Add(Me.Label6)
        Me.GroupBox3.Controls.Add(Me.BigMarkersWidthUpDown)
        Me.GroupBox3.Controls.Add(Me.Label35)
        Me.GroupBox3.Controls.Add(Me.BigMarkersRadiusUpDown)
        Me.GroupBox3.Controls.Add(Me.Label7)
        Me.GroupBox3.Controls.Add(Me.BigMarkersStyleComboBox)
        Me.GroupBox3.Controls.Add(Me.Label25)
        Me.GroupBox3.Controls.Add(Me.BigMarkersViewComboBox)
        Me.BigMarkersVisibleCheckBox.Location = New System.Drawing.Point(10, 20)
        Me.BigMarkersVisibleCheckBox.Size = New System.Drawing.Size(192, 20)
        Me.BigMarkersVisibleCheckBox.Text = "Show big markers"
        Me.BigMarkersVisibleCheckBox.Checked = True
        Me.Label24.Location = New System.Drawing.Point(10, 48)
        Me.Label24.Text = "Color"
        Me.Label24.AutoSize = True
        Me.BigMarkersColorButton.Location = New System.Drawing.Point(110, 44)
        Me.BigMarkersColorButton.Size = New System.Drawing.Size(60, 23)
        Me.Label18.Location = New System.Drawing.Point(10, 74)
        Me.Label18.Text = "Highlight color"
        Me.Label18.AutoSize = True
        Me.BigMarkersHighlightColorButton.Location = New System.Drawing.Point(110, 70)
        Me.BigMarkersHighlightColorButton.Size = New System.Drawing.Size(60, 23)
        Me.Label5.Location = New System.Drawing.Point(10, 100)
        Me.Label5.Text = "Length (%)"
        Me.Label5.AutoSize = True
        Me.BigMarkersLengthUpDown.Location = New System.Drawing.Point(110, 96)
        Me.BigMarkersLengthUpDown.Size = New System.Drawing.Size(60, 20)
        Me.BigMarkersLengthUpDown.DecimalPlaces = 1
        Me.BigMarkersLengthUpDown.Maximum = 100
        Me.Label6.Location = New System.Drawing.Point(10, 126)
        Me.Label6.Text = "Width"
        Me.Label6.AutoSize = True
        Me.BigMarkersWidthUpDown.Location = New System.Drawing.Point(110, 122)
        Me.BigMarkersWidthUpDown.Size = New System.Drawing.Size(60, 20)
        Me.BigMarkersWidthUpDown.DecimalPlaces = 1
        Me.BigMarkersWidthUpDown.Increment = 0.5D
        Me.BigMarkersWidthUpDown.Maximum = 50
        Me.Label35.Location = New System.Drawing.Point(10, 152)
        Me.Label35.Text = "Radius (%)"
        Me.Label35.AutoSize = True
        Me.BigMarkersRadiusUpDown.Location = New System.Drawing.Point(110, 148)
        Me.BigMarkersRadiusUpDown.Size = New System.Drawing.Size(60, 20)
        Me.BigMarkersRadiusUpDown.DecimalPlaces = 1
        Me.BigMarkersRadiusUpDown.Maximum = 200
        Me.Label7.Location = New System.Drawing.Point(10, 178)
        Me.Label7.Text = "Style"
        Me.Label7.AutoSize = True
        Me.BigMarkersStyleComboBox.Location = New System.Drawing.Point(110, 174)
        Me.BigMarkersStyleComboBox.Size = New System.Drawing.Size(92, 21)
        Me.BigMarkersStyleComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Label25.Location = New System.Drawing.Point(10, 204)
        Me.Label25.Text = "View"
        Me.Label25.AutoSize = True
        Me.BigMarkersViewComboBox.Location = New System.Drawing.Point(110, 200)
        Me.BigMarkersViewComboBox.Size = New System.Drawing.Size(92, 21)
        Me.BigMarkersViewComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'GroupBox19
        '
        Me.GroupBox19.Location = New System.Drawing.Point(224, 6)
        Me.GroupBox19.Size = New System.Drawing.Size(212, 210)
        Me.GroupBox19.Text = "Small markers"
        Me.GroupBox19.Controls.Add(Me.SmallMarkersVisibleCheckBox)
        Me.GroupBox19.Controls.Add(Me.Label62)
        Me.GroupBox19.Controls.Add(Me.SmallMarkersColorButton)
        Me.GroupBox19.Controls.Add(Me.Label61)
        Me.GroupBox19.Controls.Add(Me.SmallMarkersHighlightColorButton)
        Me.GroupBox19.Controls.Add(Me.Label59)
        Me.GroupBox19.Controls.Add(Me.SmallMarkersLengthUpDown)
        Me.GroupBox19.Controls.Add(Me.Label60)
        Me.GroupBox19.Controls.Add(Me.SmallMarkersWidthUpDown)
        Me.GroupBox19.Controls.Add(Me.Label55)
        Me.GroupBox19.Controls.Add(Me.SmallMarkersRadiusUpDown)
        Me.GroupBox19.Controls.Add(Me.Label58)
        Me.GroupBox19.Controls.Add(Me.SmallMarkersStyleComboBox)
        Me.SmallMarkersVisibleCheckBox.Location = New System.Drawing.Point(10, 20)
        Me.SmallMarkersVisibleCheckBox.Size = New System.Drawing.Size(192, 20)
        Me.SmallMarkersVisibleCheckBox.Text = "Show small markers"
        Me.SmallMarkersVisibleCheckBox.Checked = True
        Me.Label62.Location = New System.Drawing.Point(10, 48)
        Me.Label62.Text = "Color"
        Me.Label62.AutoSize = True
        Me.SmallMarkersColorButton.Location = New System.Drawing.Point(110, 44)
        Me.SmallMarkersColorButton.Size = New System.Drawing.Size(60, 23)
        Me.Label61.Location = New System.Drawing.Point(10, 74)
        Me.Label61.Text = "Highlight color"
        Me.Label61.AutoSize = True
        Me.SmallMarkersHighlightColorButton.Location = New System.Drawing.Point(110, 70)
        Me.SmallMarkersHighlightColorButton.Size = New System.Drawing.Size(60, 23)
        Me.Label59.Location = New System.Drawing.Point(10, 100)
        Me.Label59.Text = "Length (%)"
        Me.Label59.AutoSize = True
        Me.SmallMarkersLengthUpDown.Location = New System.Drawing.Point(110, 96)
        Me.SmallMarkersLengthUpDown.Size = New System.Drawing.Size(60, 20)
        Me.SmallMarkersLengthUpDown.DecimalPlaces = 1
        Me.SmallMarkersLengthUpDown.Maximum = 100
        Me.Label60.Location = New System.Drawing.Point(10, 126)
        Me.Label60.Text = "Width"
        Me.Label60.AutoSize = True
        Me.SmallMarkersWidthUpDown.Location = New System.Drawing.Point(110, 122)
        Me.SmallMarkersWidthUpDown.Size = New System.Drawing.Size(60, 20)
        Me.SmallMarkersWidthUpDown.DecimalPlaces = 1
        Me.SmallMarkersWidthUpDown.Increment = 0.5D
        Me.SmallMarkersWidthUpDown.Maximum = 50
        Me.Label55.Location = New System.Drawing.Point(10, 152)
        Me.Label55.Text = "Radius (%)"
        Me.Label55.AutoSize = True
        Me.SmallMarkersRadiusUpDown.Location = New System.Drawing.Point(110, 148)
        Me.SmallMarkersRadiusUpDown.Size = New System.Drawing.Size(60, 20)
        Me.SmallMarkersRadiusUpDown.DecimalPlaces = 1
        Me.SmallMarkersRadiusUpDown.Maximum = 200
        Me.Label58.Location = New System.Drawing.Point(10, 178)
        Me.Label58.Text = "Style"
        Me.Label58.AutoSize = True
        Me.SmallMarkersStyleComboBox.Location = New System.Drawing.Point(110, 174)
        Me.SmallMarkersStyleComboBox.Size = New System.Drawing.Size(92, 21)
        Me.SmallMarkersStyleComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'GroupBox11
        '
        Me.GroupBox11.Location = New System.Drawing.Point(224, 222)
        Me.GroupBox11.Size = New System.Drawing.Size(212, 80)
        Me.GroupBox11.Text = "Brush"
        Me.GroupBox11.Controls.Add(Me.Label9)
        Me.GroupBox11.Controls.Add(Me.MarkersBrushComboBox)
        Me.GroupBox11.Controls.Add(Me.Label66)
        Me.GroupBox11.Controls.Add(Me.MarkersBrushModeComboBox)
        Me.Label9.Location = New System.Drawing.Point(10, 22)
        Me.Label9.Text = "Brush"
        Me.Label9.AutoSize = True
        Me.MarkersBrushComboBox.Location = New System.Drawing.Point(60, 18)
        Me.MarkersBrushComboBox.Size = New System.Drawing.Size(140, 21)
        Me.MarkersBrushComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Label66.Location = New System.Drawing.Point(10, 48)
        Me.Label66.Text = "Mode"
        Me.Label66.AutoSize = True
        Me.MarkersBrushModeComboBox.Location = New System.Drawing.Point(60, 44)
        Me.MarkersBrushModeComboBox.Size = New System.Drawing.Size(140, 21)
        Me.MarkersBrushModeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'SymbolsTabPage
        '
        Me.SymbolsTabPage.Text = "Symbols"
        Me.SymbolsTabPage.UseVisualStyleBackColor = True
        Me.SymbolsTabPage.Controls.Add(Me.GroupBox12)
        Me.SymbolsTabPage.Controls.Add(Me.GroupBox18)
        Me.SymbolsTabPage.Controls.Add(Me.GroupBox21)
        '
        'GroupBox12
        '
        Me.GroupBox12.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox12.Size = New System.Drawing.Size(212, 236)
        Me.GroupBox12.Text = "Symbols"
        Me.GroupBox12.Controls.Add(Me.SymbolsVisibleCheckBox)
        Me.GroupBox12.Controls.Add(Me.SymbolsUpRightCheckBox)
        Me.GroupBox12.Controls.Add(Me.Label44)
        Me.GroupBox12.Controls.Add(Me.SymbolsColorButton)
        Me.GroupBox12.Controls.Add(Me.Label43)
        Me.GroupBox12.Controls.Add(Me.SymbolsHighlightColorButton)
        Me.GroupBox12.Controls.Add(Me.Label10)
        Me.GroupBox12.Controls.Add(Me.SymbolsFontButton)
        Me.GroupBox12.Controls.Add(Me.Label36)
        Me.GroupBox12.Controls.Add(Me.SymbolsRadiusUpDown)
        Me.GroupBox12.Controls.Add(Me.Label40)
        Me.GroupBox12.Controls.Add(Me.SymbolsStyleComboBox)
        Me.GroupBox12.Controls.Add(Me.Label39)
        Me.GroupBox12.Controls.Add(Me.SymbolsViewComboBox)
        Me.SymbolsVisibleCheckBox.Location = New System.Drawing.Point(10, 20)
        Me.SymbolsVisibleCheckBox.Size = New System.Drawing.Size(192, 20)
        Me.SymbolsVisibleCheckBox.Text = "Show symbols"
        Me.SymbolsVisibleCheckBox.Checked = True
        Me.SymbolsUpRightCheckBox.Location = New System.Drawing.Point(10, 46)
        Me.SymbolsUpRightCheckBox.Size = New System.Drawing.Size(192, 20)
        Me.SymbolsUpRightCheckBox.Text = "Upright"
        Me.SymbolsUpRightCheckBox.Checked = True
        Me.Label44.Location = New System.Drawing.Point(10, 74)
        Me.Label44.Text = "Color"
        Me.Label44.AutoSize = True
        Me.SymbolsColorButton.Location = New System.Drawing.Point(110, 70)
        Me.SymbolsColorButton.Size = New System.Drawing.Size(60, 23)
        Me.Label43.Location = New System.Drawing.Point(10, 100)
        Me.Label43.Text = "Highlight color"
        Me.Label43.AutoSize = True
        Me.SymbolsHighlightColorButton.Location = New System.Drawing.Point(110, 96)
        Me.SymbolsHighlightColorButton.Size = New System.Drawing.Size(60, 23)
        Me.Label10.Location = New System.Drawing.Point(10, 126)
        Me.Label10.Text = "Font"
        Me.Label10.AutoSize = True
        Me.SymbolsFontButton.Location = New System.Drawing.Point(110, 122)
        Me.SymbolsFontButton.Size = New System.Drawing.Size(92, 23)
        Me.Label36.Location = New System.Drawing.Point(10, 152)
        Me.Label36.Text = "Radius (%)"
        Me.Label36.AutoSize = True
        Me.SymbolsRadiusUpDown.Location = New System.Drawing.Point(110, 148)
        Me.SymbolsRadiusUpDown.Size = New System.Drawing.Size(60, 20)
        Me.SymbolsRadiusUpDown.DecimalPlaces = 1
        Me.SymbolsRadiusUpDown.Maximum = 200
        Me.Label40.Location = New System.Drawing.Point(10, 178)
        Me.Label40.Text = "Style"
        Me.Label40.AutoSize = True
        Me.SymbolsStyleComboBox.Location = New System.Drawing.Point(110, 174)
        Me.SymbolsStyleComboBox.Size = New System.Drawing.Size(92, 21)
        Me.SymbolsStyleComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Label39.Location = New System.Drawing.Point(10, 204)
        Me.Label39.Text = "View"
        Me.Label39.AutoSize = True
        Me.SymbolsViewComboBox.Location = New System.Drawing.Point(110, 200)
        Me.SymbolsViewComboBox.Size = New System.Drawing.Size(92, 21)
        Me.SymbolsViewComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'GroupBox18
        '
        Me.GroupBox18.Location = New System.Drawing.Point(224, 6)
        Me.GroupBox18.Size = New System.Drawing.Size(212, 80)
        Me.GroupBox18.Text = "Offset (pixels)"
        Me.GroupBox18.Controls.Add(Me.Label54)
        Me.GroupBox18.Controls.Add(Me.SymbolsOffsetXUpDown)
        Me.GroupBox18.Controls.Add(Me.Label51)
        Me.GroupBox18.Controls.Add(Me.SymbolsOffsetYUpDown)
        Me.Label54.Location = New System.Drawing.Point(10, 22)
        Me.Label54.Text = "X"
        Me.Label54.AutoSize = True
        Me.SymbolsOffsetXUpDown.Location = New System.Drawing.Point(60, 18)
        Me.SymbolsOffsetXUpDown.Size = New System.Drawing.Size(70, 20)
        Me.Label51.Location = New System.Drawing.Point(10, 48)
        Me.Label51.Text = "Y"
        Me.Label51.AutoSize = True
        Me.SymbolsOffsetYUpDown.Location = New System.Drawing.Point(60, 44)
        Me.SymbolsOffsetYUpDown.Size = New System.Drawing.Size(70, 20)
        '
        'GroupBox21
        '
        Me.GroupBox21.Location = New System.Drawing.Point(224, 92)
        Me.GroupBox21.Size = New System.Drawing.Size(212, 80)
        Me.GroupBox21.Text = "Brush"
        Me.GroupBox21.Controls.Add(Me.Label26)
        Me.GroupBox21.Controls.Add(Me.SymbolsBrushComboBox)
        Me.GroupBox21.Controls.Add(Me.Label30)
        Me.GroupBox21.Controls.Add(Me.SymbolsBrushModeComboBox)
        Me.Label26.Location = New System.Drawing.Point(10, 22)
        Me.Label26.Text = "Brush"
        Me.Label26.AutoSize = True
        Me.SymbolsBrushComboBox.Location = New System.Drawing.Point(60, 18)
        Me.SymbolsBrushComboBox.Size = New System.Drawing.Size(140, 21)
        Me.SymbolsBrushComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Label30.Location = New System.Drawing.Point(10, 48)
        Me.Label30.Text = "Mode"
        Me.Label30.AutoSize = True
        Me.SymbolsBrushModeComboBox.Location = New System.Drawing.Point(60, 44)
        Me.SymbolsBrushModeComboBox.Size = New System.Drawing.Size(140, 21)
        Me.SymbolsBrushModeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'CenterPointTabPage
        '
        Me.CenterPointTabPage.Text = "Center point"
        Me.CenterPointTabPage.UseVisualStyleBackColor = True
        Me.CenterPointTabPage.Controls.Add(Me.GroupBox5)
        Me.CenterPointTabPage.Controls.Add(Me.GroupBox22)
        '
        'GroupBox5
        '
        Me.GroupBox5.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox5.Size = New System.Drawing.Size(212, 132)
        Me.GroupBox5.Text = "Center"
        Me.GroupBox5.Controls.Add(Me.Label29)
        Me.GroupBox5.Controls.Add(Me.CenterColorButton)
        Me.GroupBox5.Controls.Add(Me.Label28)
        Me.GroupBox5.Controls.Add(Me.CenterHighlightColorButton)
        Me.GroupBox5.Controls.Add(Me.Label27)
        Me.GroupBox5.Controls.Add(Me.CenterRadiusUpDown)
        Me.GroupBox5.Controls.Add(Me.Label45)
        Me.GroupBox5.Controls.Add(Me.CenterStyleComboBox)
        Me.Label29.Location = New System.Drawing.Point(10, 22)
        Me.Label29.Text = "Color"
        Me.Label29.AutoSize = True
        Me.CenterColorButton.Location = New System.Drawing.Point(110, 18)
        Me.CenterColorButton.Size = New System.Drawing.Size(60, 23)
        Me.Label28.Location = New System.Drawing.Point(10, 48)
        Me.Label28.Text = "Highlight color"
        Me.Label28.AutoSize = True
        Me.CenterHighlightColorButton.Location = New System.Drawing.Point(110, 44)
        Me.CenterHighlightColorButton.Size = New System.Drawing.Size(60, 23)
        Me.Label27.Location = New System.Drawing.Point(10, 74)
        Me.Label27.Text = "Radius (%)"
        Me.Label27.AutoSize = True
        Me.CenterRadiusUpDown.Location = New System.Drawing.Point(110, 70)
        Me.CenterRadiusUpDown.Size = New System.Drawing.Size(60, 20)
        Me.CenterRadiusUpDown.DecimalPlaces = 1
        Me.CenterRadiusUpDown.Maximum = 100
        Me.Label45.Location = New System.Drawing.Point(10, 100)
        Me.Label45.Text = "Style"
        Me.Label45.AutoSize = True
        Me.CenterStyleComboBox.Location = New System.Drawing.Point(110, 96)
        Me.CenterStyleComboBox.Size = New System.Drawing.Size(92, 21)
        Me.CenterStyleComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'GroupBox22
        '
        Me.GroupBox22.Location = New System.Drawing.Point(224, 6)
        Me.GroupBox22.Size = New System.Drawing.Size(212, 80)
        Me.GroupBox22.Text = "Brush"
        Me.GroupBox22.Controls.Add(Me.Label31)
        Me.GroupBox22.Controls.Add(Me.CenterBrushComboBox)
        Me.GroupBox22.Controls.Add(Me.Label32)
        Me.GroupBox22.Controls.Add(Me.CenterBrushModeComboBox)
        Me.Label31.Location = New System.Drawing.Point(10, 22)
        Me.Label31.Text = "Brush"
        Me.Label31.AutoSize = True
        Me.CenterBrushComboBox.Location = New System.Drawing.Point(60, 18)
        Me.CenterBrushComboBox.Size = New System.Drawing.Size(140, 21)
        Me.CenterBrushComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Label32.Location = New System.Drawing.Point(10, 48)
        Me.Label32.Text = "Mode"
        Me.Label32.AutoSize = True
        Me.CenterBrushModeComboBox.Location = New System.Drawing.Point(60, 44)
        Me.CenterBrushModeComboBox.Size = New System.Drawing.Size(140, 21)
        Me.CenterBrushModeComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        '
        'AgentTabPage
        '
        Me.AgentTabPage.Text = "Agent"
        Me.AgentTabPage.UseVisualStyleBackColor = True
        Me.AgentTabPage.Controls.Add(Me.AgentCharactersGroupBox)
        Me.AgentTabPage.Controls.Add(Me.AgentDateTimeGroupBox)
        Me.AgentTabPage.Controls.Add(Me.AgentNotifyGroupBox)
        '
        'AgentCharactersGroupBox
        '
        Me.AgentCharactersGroupBox.Location = New System.Drawing.Point(6, 6)
        Me.AgentCharactersGroupBox.Size = New System.Drawing.Size(430, 80)
        Me.AgentCharactersGroupBox.Text = "Character"
        Me.AgentCharactersGroupBox.Controls.Add(Me.Label34)
        Me.AgentCharactersGroupBox.Controls.Add(Me.AgentsComboBox)
        Me.AgentCharactersGroupBox.Controls.Add(Me.Label73)
        Me.Label34.Location = New System.Drawing.Point(10, 22)
        Me.Label34.Text = "Character"
        Me.Label34.AutoSize = True
        Me.AgentsComboBox.Location = New System.Drawing.Point(120, 18)
        Me.AgentsComboBox.Size = New System.Drawing.Size(150, 21)
        Me.AgentsComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.Label73.Location = New System.Drawing.Point(10, 48)
        Me.Label73.Text = "Shown beside the clock to say the time and announce events."
        Me.Label73.AutoSize = True
        '
        'AgentDateTimeGroupBox
        '
        Me.AgentDateTimeGroupBox.Location = New System.Drawing.Point(6, 92)
        Me.AgentDateTimeGroupBox.Size = New System.Drawing.Size(430, 106)
        Me.AgentDateTimeGroupBox.Text = "Say date and time"
        Me.AgentDateTimeGroupBox.Controls.Add(Me.Label57)
        Me.AgentDateTimeGroupBox.Controls.Add(Me.TodayAgentTextBox)
        Me.AgentDateTimeGroupBox.Controls.Add(Me.Label63)
        Me.AgentDateTimeGroupBox.Controls.Add(Me.TimeAgentTextBox)
        Me.AgentDateTimeGroupBox.Controls.Add(Me.Label70)
        Me.Label57.Location = New System.Drawing.Point(10, 22)
        Me.Label57.Text = "Before the date"
        Me.Label57.AutoSize = True
        Me.TodayAgentTextBox.Location = New System.Drawing.Point(120, 18)
        Me.TodayAgentTextBox.Size = New System.Drawing.Size(295, 20)
        Me.Label63.Location = New System.Drawing.Point(10, 48)
        Me.Label63.Text = "Before the time"
        Me.Label63.AutoSize = True
        Me.TimeAgentTextBox.Location = New System.Drawing.Point(120, 44)
        Me.TimeAgentTextBox.Size = New System.Drawing.Size(295, 20)
        Me.Label70.Location = New System.Drawing.Point(10, 74)
        Me.Label70.Text = "Spoken as: text, date, text, time."
        Me.Label70.AutoSize = True
        '
        'AgentNotifyGroupBox
        '
        Me.AgentNotifyGroupBox.Location = New System.Drawing.Point(6, 204)
        Me.AgentNotifyGroupBox.Size = New System.Drawing.Size(430, 132)
        Me.AgentNotifyGroupBox.Text = "Event notification"
        Me.AgentNotifyGroupBox.Controls.Add(Me.Label67)
        Me.AgentNotifyGroupBox.Controls.Add(Me.OnceAgentTextBox)
        Me.AgentNotifyGroupBox.Controls.Add(Me.Label68)
        Me.AgentNotifyGroupBox.Controls.Add(Me.OthersAgentTextBox)
        Me.AgentNotifyGroupBox.Controls.Add(Me.Label69)
        Me.AgentNotifyGroupBox.Controls.Add(Me.InfoAgentTextBox)
        Me.AgentNotifyGroupBox.Controls.Add(Me.Label71)
        Me.Label67.Location = New System.Drawing.Point(10, 22)
        Me.Label67.Text = "One-off event"
        Me.Label67.AutoSize = True
        Me.OnceAgentTextBox.Location = New System.Drawing.Point(120, 18)
        Me.OnceAgentTextBox.Size = New System.Drawing.Size(295, 20)
        Me.Label68.Location = New System.Drawing.Point(10, 48)
        Me.Label68.Text = "Recurring event"
        Me.Label68.AutoSize = True
        Me.OthersAgentTextBox.Location = New System.Drawing.Point(120, 44)
        Me.OthersAgentTextBox.Size = New System.Drawing.Size(295, 20)
        Me.Label69.Location = New System.Drawing.Point(10, 74)
        Me.Label69.Text = "Afterwards"
        Me.Label69.AutoSize = True
        Me.InfoAgentTextBox.Location = New System.Drawing.Point(120, 70)
        Me.InfoAgentTextBox.Size = New System.Drawing.Size(295, 20)
        Me.Label71.Location = New System.Drawing.Point(10, 100)
        Me.Label71.Text = "The event text is followed by its date and time."
        Me.Label71.AutoSize = True
        '
        'HotkeyTabPage
        '
        Me.HotkeyTabPage.Text = "Hotkeys"
        Me.HotkeyTabPage.UseVisualStyleBackColor = True
        Me.HotkeyTabPage.Controls.Add(Me.GroupBox2)
        '
        'GroupBox2
        '
        Me.GroupBox2.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox2.Size = New System.Drawing.Size(430, 324)
        Me.GroupBox2.Text = "Hotkeys"
        Me.GroupBox2.Controls.Add(Me.Label72)
        Me.GroupBox2.Controls.Add(Me.HotkeyTableLayoutPanel)
        Me.Label72.Location = New System.Drawing.Point(10, 22)
        Me.Label72.Text = "Press Change and then the new key combination."
        Me.Label72.AutoSize = True
        '
        'HotkeyTableLayoutPanel
        '
        Me.HotkeyTableLayoutPanel.Location = New System.Drawing.Point(10, 44)
        Me.HotkeyTableLayoutPanel.Size = New System.Drawing.Size(410, 270)
        Me.HotkeyTableLayoutPanel.ColumnCount = 3
        Me.HotkeyTableLayoutPanel.RowCount = 9
        Me.HotkeyTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 45.0!))
        Me.HotkeyTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 30.0!))
        Me.HotkeyTableLayoutPanel.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 25.0!))
        Me.HotkeyTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.HotkeyTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.HotkeyTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.HotkeyTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.HotkeyTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.HotkeyTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.HotkeyTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.HotkeyTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.HotkeyTableLayoutPanel.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Absolute, 30.0!))
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.Label74, 0, 0)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.SayDateHkLabel, 1, 0)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.SayDateHKButton, 2, 0)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.Label75, 0, 1)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.AlwaysTopHkLabel, 1, 1)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.AlwaysTopHKButton, 2, 1)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.Label76, 0, 2)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.ToFrontHkLabel, 1, 2)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.ToFrontHKButton, 2, 2)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.Label77, 0, 3)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.SendBackHkLabel, 1, 3)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.SendBackHKButton, 2, 3)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.Label78, 0, 4)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.CalendarHkLabel, 1, 4)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.CalendarHKButton, 2, 4)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.Label79, 0, 5)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.EventsHkLabel, 1, 5)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.EventsHKButton, 2, 5)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.Label80, 0, 6)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.StopwatchHkLabel, 1, 6)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.StopwatchHKButton, 2, 6)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.Label81, 0, 7)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.TimeZonesHkLabel, 1, 7)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.TimeZoneHKButton, 2, 7)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.Label82, 0, 8)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.OptionsHkLabel, 1, 8)
        Me.HotkeyTableLayoutPanel.Controls.Add(Me.OptionsHKButton, 2, 8)
        Me.Label74.Text = "Say date and time"
        Me.Label74.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label74.AutoSize = True
        Me.SayDateHkLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.SayDateHkLabel.AutoSize = True
        Me.SayDateHKButton.Text = "Change..."
        Me.SayDateHKButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label75.Text = "Always on top"
        Me.Label75.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label75.AutoSize = True
        Me.AlwaysTopHkLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.AlwaysTopHkLabel.AutoSize = True
        Me.AlwaysTopHKButton.Text = "Change..."
        Me.AlwaysTopHKButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label76.Text = "Bring to front"
        Me.Label76.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label76.AutoSize = True
        Me.ToFrontHkLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.ToFrontHkLabel.AutoSize = True
        Me.ToFrontHKButton.Text = "Change..."
        Me.ToFrontHKButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label77.Text = "Send to back"
        Me.Label77.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label77.AutoSize = True
        Me.SendBackHkLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.SendBackHkLabel.AutoSize = True
        Me.SendBackHKButton.Text = "Change..."
        Me.SendBackHKButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label78.Text = "Calendar"
        Me.Label78.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label78.AutoSize = True
        Me.CalendarHkLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.CalendarHkLabel.AutoSize = True
        Me.CalendarHKButton.Text = "Change..."
        Me.CalendarHKButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label79.Text = "Events"
        Me.Label79.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label79.AutoSize = True
        Me.EventsHkLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.EventsHkLabel.AutoSize = True
        Me.EventsHKButton.Text = "Change..."
        Me.EventsHKButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label80.Text = "Stopwatch"
        Me.Label80.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label80.AutoSize = True
        Me.StopwatchHkLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.StopwatchHkLabel.AutoSize = True
        Me.StopwatchHKButton.Text = "Change..."
        Me.StopwatchHKButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label81.Text = "Time zones"
        Me.Label81.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label81.AutoSize = True
        Me.TimeZonesHkLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.TimeZonesHkLabel.AutoSize = True
        Me.TimeZoneHKButton.Text = "Change..."
        Me.TimeZoneHKButton.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Label82.Text = "Options"
        Me.Label82.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.Label82.AutoSize = True
        Me.OptionsHkLabel.Anchor = System.Windows.Forms.AnchorStyles.Left
        Me.OptionsHkLabel.AutoSize = True
        Me.OptionsHKButton.Text = "Change..."
        Me.OptionsHKButton.Anchor = System.Windows.Forms.AnchorStyles.None
        '
        'Panel1
        '
        Me.Panel1.Location = New System.Drawing.Point(474, 34)
        Me.Panel1.Size = New System.Drawing.Size(220, 220)
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Controls.Add(Me.Clock1)
        Me.Clock1.Location = New System.Drawing.Point(34, 34)
        Me.Clock1.Size = New System.Drawing.Size(150, 150)
        Me.Label38.Location = New System.Drawing.Point(474, 262)
        Me.Label38.Text = "Preview size (pixels):"
        Me.Label38.AutoSize = True
        Me.SizeLabel.Location = New System.Drawing.Point(600, 262)
        Me.SizeLabel.Text = "150"
        Me.SizeLabel.AutoSize = True
        '
        'TableLayoutPanel1
        '
        Me.TableLayoutPanel1.Location = New System.Drawing.Point(548, 423)
        Me.TableLayoutPanel1.Size = New System.Drawing.Size(146, 29)
        Me.TableLayoutPanel1.ColumnCount = 2
        Me.TableLayoutPanel1.RowCount = 1
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.ColumnStyles.Add(New System.Windows.Forms.ColumnStyle(System.Windows.Forms.SizeType.Percent, 50.0!))
        Me.TableLayoutPanel1.RowStyles.Add(New System.Windows.Forms.RowStyle(System.Windows.Forms.SizeType.Percent, 100.0!))
        Me.TableLayoutPanel1.Controls.Add(Me.OK_Button, 0, 0)
        Me.TableLayoutPanel1.Controls.Add(Me.Cancel_Button, 1, 0)
        Me.OK_Button.Location = New System.Drawing.Point(3, 3)
        Me.OK_Button.Size = New System.Drawing.Size(67, 23)
        Me.OK_Button.Text = "OK"
        Me.OK_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.OK_Button.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Cancel_Button.Location = New System.Drawing.Point(76, 3)
        Me.Cancel_Button.Size = New System.Drawing.Size(67, 23)
        Me.Cancel_Button.Text = "Cancel"
        Me.Cancel_Button.Anchor = System.Windows.Forms.AnchorStyles.None
        Me.Cancel_Button.DialogResult = System.Windows.Forms.DialogResult.Cancel
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Images|*.bmp;*.gif;*.jpg;*.jpeg;*.png|All files|*.*"
        '
        'OptionsDialog
        '
        Me.AcceptButton = Me.OK_Button
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.Cancel_Button
        Me.ClientSize = New System.Drawing.Size(706, 464)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Panel1)
        Me.Controls.Add(Me.Label38)
        Me.Controls.Add(Me.SizeLabel)
        Me.Controls.Add(Me.TableLayoutPanel1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "OptionsDialog"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Options"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub

End Class
