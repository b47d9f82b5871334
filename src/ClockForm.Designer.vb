<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ClockForm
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

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.Clock1 = New AnalogClock.Clock()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.OptionsMenuItem = New System.Windows.Forms.ToolStripMenuItem("Options...")
        Me.EventsMenuItem = New System.Windows.Forms.ToolStripMenuItem("Events...")
        Me.CalendarMenuItem = New System.Windows.Forms.ToolStripMenuItem("Calendar...")
        Me.StopwatchMenuItem = New System.Windows.Forms.ToolStripMenuItem("Stopwatch...")
        Me.TimeZonesMenuItem = New System.Windows.Forms.ToolStripMenuItem("Time Zones...")
        Me.SayDateMenuItem = New System.Windows.Forms.ToolStripMenuItem("Say Date and Time")
        Me.AlwaysOnTopMenuItem = New System.Windows.Forms.ToolStripMenuItem("Always on Top")
        Me.SendToBackMenuItem = New System.Windows.Forms.ToolStripMenuItem("Send to Back")
        Me.BringToFrontMenuItem = New System.Windows.Forms.ToolStripMenuItem("Bring to Front")
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem("Exit")
        Me.ClockDBDataSet = New DesktopAlarmClock.ClockDBDataSet()
        Me.EventsTBTableAdapter = New DesktopAlarmClock.ClockDBDataSetTableAdapters.EventsTBTableAdapter()
        Me.ImagesTBTableAdapter = New DesktopAlarmClock.ClockDBDataSetTableAdapters.ImagesTBTableAdapter()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.SuspendLayout()
        '
        'Clock1
        '
        Me.Clock1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Clock1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Clock1.Name = "Clock1"
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.OptionsMenuItem, Me.EventsMenuItem, _
            Me.CalendarMenuItem, Me.StopwatchMenuItem, Me.TimeZonesMenuItem, New System.Windows.Forms.ToolStripSeparator(), _
            Me.SayDateMenuItem, Me.AlwaysOnTopMenuItem, Me.SendToBackMenuItem, Me.BringToFrontMenuItem, _
            New System.Windows.Forms.ToolStripSeparator(), Me.ExitMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'ClockDBDataSet
        '
        Me.ClockDBDataSet.DataSetName = "ClockDBDataSet"
        '
        'Timer1
        '
        Me.Timer1.Interval = 1000
        '
        'ClockForm
        '
        Me.ClientSize = New System.Drawing.Size(150, 150)
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.Clock1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.KeyPreview = True
        Me.Name = "ClockForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
        Me.Text = "Desktop Alarm Clock"
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents Clock1 As AnalogClock.Clock
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents OptionsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents EventsMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CalendarMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StopwatchMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TimeZonesMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SayDateMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents AlwaysOnTopMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SendToBackMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents BringToFrontMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ClockDBDataSet As DesktopAlarmClock.ClockDBDataSet
    Friend WithEvents EventsTBTableAdapter As DesktopAlarmClock.ClockDBDataSetTableAdapters.EventsTBTableAdapter
    Friend WithEvents ImagesTBTableAdapter As DesktopAlarmClock.ClockDBDataSetTableAdapters.ImagesTBTableAdapter
    Friend WithEvents Timer1 As System.Windows.Forms.Timer

End Class
