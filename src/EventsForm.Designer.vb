<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class EventsForm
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
        Me.components = New System.ComponentModel.Container()
        Dim DataGridViewCellStyle9 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle3 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(EventsForm))
        Dim DataGridViewCellStyle4 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle5 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Dim DataGridViewCellStyle6 As System.Windows.Forms.DataGridViewCellStyle = New System.Windows.Forms.DataGridViewCellStyle()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.EventsTBDataGridView = New System.Windows.Forms.DataGridView()
        Me.AlarmColumn = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.DateColumn = New DesktopAlarmClock.DataGridViewDateTimeColumn()
        Me.TimeColumn = New DesktopAlarmClock.DataGridViewDateTimeColumn()
        Me.HoursColumn = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.MinutesColumn = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.ActionColumn = New System.Windows.Forms.DataGridViewComboBoxColumn()
        Me.InformationColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.InformationButtonColumn = New DesktopAlarmClock.DataGridViewDisableButtonColumn()
        Me.ArgumentsColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.ArgumentsButtonColumn = New DesktopAlarmClock.DataGridViewDisableButtonColumn()
        Me.AttainColumn = New System.Windows.Forms.DataGridViewTextBoxColumn()
        Me.AttainButtonColumn = New DesktopAlarmClock.DataGridViewDisableButtonColumn()
        Me.EventsTBBindingSource = New DesktopAlarmClock.CommitAwareBindingSource(Me.components)
        Me.ClockDBDataSet = New DesktopAlarmClock.ClockDBDataSet()
        Me.EventsTBBindingNavigator = New System.Windows.Forms.BindingNavigator(Me.components)
        Me.BindingNavigatorCountItem = New System.Windows.Forms.ToolStripLabel()
        Me.BindingNavigatorDeleteItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveFirstItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMovePreviousItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorPositionItem = New System.Windows.Forms.ToolStripTextBox()
        Me.BindingNavigatorSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorMoveNextItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorMoveLastItem = New System.Windows.Forms.ToolStripButton()
        Me.BindingNavigatorSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.BindingNavigatorAddNewItem = New System.Windows.Forms.ToolStripButton()
        Me.EventsTBBindingNavigatorSaveItem = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.EditingViewButton = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.IGotItButton = New System.Windows.Forms.ToolStripButton()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.EventsTBTableAdapter = New DesktopAlarmClock.ClockDBDataSetTableAdapters.EventsTBTableAdapter()
        Me.GroupBox2.SuspendLayout()
        CType(Me.EventsTBDataGridView, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EventsTBBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ClockDBDataSet, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.EventsTBBindingNavigator, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.EventsTBBindingNavigator.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.EventsTBDataGridView)
        Me.GroupBox2.Controls.Add(Me.EventsTBBindingNavigator)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(988, 435)
        Me.GroupBox2.TabIndex = 0
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Scheduled Events"
        '
        'EventsTBDataGridView
        '
        Me.EventsTBDataGridView.AllowUserToAddRows = False
        Me.EventsTBDataGridView.AllowUserToDeleteRows = False
        Me.EventsTBDataGridView.AllowUserToResizeRows = False
        Me.EventsTBDataGridView.AutoGenerateColumns = False
        Me.EventsTBDataGridView.BackgroundColor = System.Drawing.Color.White
        Me.EventsTBDataGridView.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.EventsTBDataGridView.Columns.AddRange(New System.Windows.Forms.DataGridViewColumn() {Me.AlarmColumn, Me.DateColumn, Me.TimeColumn, Me.HoursColumn, Me.MinutesColumn, Me.ActionColumn, Me.InformationColumn, Me.InformationButtonColumn, Me.ArgumentsColumn, Me.ArgumentsButtonColumn, Me.AttainColumn, Me.AttainButtonColumn})
        Me.EventsTBDataGridView.DataSource = Me.EventsTBBindingSource
        Me.EventsTBDataGridView.Dock = System.Windows.Forms.DockStyle.Fill
        Me.EventsTBDataGridView.Location = New System.Drawing.Point(3, 41)
        Me.EventsTBDataGridView.Name = "EventsTBDataGridView"
        Me.EventsTBDataGridView.RowHeadersVisible = False
        Me.EventsTBDataGridView.SelectionMode = System.Windows.Forms.DataGridViewSelectionMode.CellSelect
        Me.EventsTBDataGridView.Size = New System.Drawing.Size(982, 391)
        Me.EventsTBDataGridView.TabIndex = 0
        '
        'AlarmColumn
        '
        Me.AlarmColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.AlarmColumn.DataPropertyName = "Alarm"
        Me.AlarmColumn.HeaderText = "Alarm"
        Me.AlarmColumn.Name = "AlarmColumn"
        Me.AlarmColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.AlarmColumn.ToolTipText = "Event type."
        Me.AlarmColumn.Width = 37
        '
        'DateColumn
        '
        Me.DateColumn.DataPropertyName = "OnceDate"
        DataGridViewCellStyle9.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle9.Format = "d"
        DataGridViewCellStyle9.NullValue = Nothing
        Me.DateColumn.DefaultCellStyle = DataGridViewCellStyle9
        Me.DateColumn.HeaderText = "Date"
        Me.DateColumn.Name = "DateColumn"
        Me.DateColumn.ToolTipText = "Event date."
        Me.DateColumn.Width = 85
        '
        'TimeColumn
        '
        Me.TimeColumn.DataPropertyName = "Time"
        DataGridViewCellStyle3.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle3.Format = "t"
        DataGridViewCellStyle3.NullValue = Nothing
        Me.TimeColumn.DefaultCellStyle = DataGridViewCellStyle3
        Me.TimeColumn.HeaderText = "Time"
        Me.TimeColumn.Name = "TimeColumn"
        Me.TimeColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[True]
        Me.TimeColumn.ShowUpDown = True
        Me.TimeColumn.ToolTipText = "Event time."
        Me.TimeColumn.Width = 70
        '
        'HoursColumn
        '
        Me.HoursColumn.DataPropertyName = "Hours"
        Me.HoursColumn.HeaderText = "Hour"
        Me.HoursColumn.Name = "HoursColumn"
        Me.HoursColumn.ToolTipText = "If the 'Alarm' is other than 'AfterStart', than it indicates the number of hours " & _
            "ahead the event should be notified or executed. Otherwise it indicates the numbe" & _
            "r of hours after the application start."
        Me.HoursColumn.Width = 45
        '
        'MinutesColumn
        '
        Me.MinutesColumn.DataPropertyName = "Minutes"
        Me.MinutesColumn.HeaderText = "Minute"
        Me.MinutesColumn.Name = "MinutesColumn"
        Me.MinutesColumn.ToolTipText = resources.GetString("MinutesColumn.ToolTipText")
        Me.MinutesColumn.Width = 45
        '
        'ActionColumn
        '
        Me.ActionColumn.DataPropertyName = "Action"
        Me.ActionColumn.HeaderText = "Action"
        Me.ActionColumn.Name = "ActionColumn"
        Me.ActionColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ActionColumn.ToolTipText = "The action to carry out when the event is due."
        Me.ActionColumn.Width = 70
        '
        'InformationColumn
        '
        Me.InformationColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.InformationColumn.DataPropertyName = "Information"
        Me.InformationColumn.HeaderText = "Reminding Note / File Path / Web Address"
        Me.InformationColumn.Name = "InformationColumn"
        Me.InformationColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.InformationColumn.ToolTipText = "Reminding note, file path (video, audio, image, exe etc.) or web address."
        '
        'InformationButtonColumn
        '
        DataGridViewCellStyle4.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle4.Font = New System.Drawing.Font("Tahoma", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        DataGridViewCellStyle4.NullValue = "..."
        Me.InformationButtonColumn.DefaultCellStyle = DataGridViewCellStyle4
        Me.InformationButtonColumn.HeaderText = ""
        Me.InformationButtonColumn.Name = "InformationButtonColumn"
        Me.InformationButtonColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.InformationButtonColumn.ToolTipText = "Select a File"
        Me.InformationButtonColumn.Width = 22
        '
        'ArgumentsColumn
        '
        Me.ArgumentsColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.Fill
        Me.ArgumentsColumn.DataPropertyName = "Arguments"
        Me.ArgumentsColumn.HeaderText = "Arguments  ( 2003 characters maximum )"
        Me.ArgumentsColumn.MaxInputLength = 2003
        Me.ArgumentsColumn.Name = "ArgumentsColumn"
        Me.ArgumentsColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ArgumentsColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.ArgumentsColumn.ToolTipText = "Execute one or multiple command-line arguments (included in double-quotes and se" & _
            "parated by a space)."
        '
        'ArgumentsButtonColumn
        '
        DataGridViewCellStyle5.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle5.Font = New System.Drawing.Font("Tahoma", 6.75!)
        DataGridViewCellStyle5.NullValue = "..."
        Me.ArgumentsButtonColumn.DefaultCellStyle = DataGridViewCellStyle5
        Me.ArgumentsButtonColumn.HeaderText = ""
        Me.ArgumentsButtonColumn.Name = "ArgumentsButtonColumn"
        Me.ArgumentsButtonColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.ArgumentsButtonColumn.ToolTipText = "Select a File"
        Me.ArgumentsButtonColumn.Width = 22
        '
        'AttainColumn
        '
        Me.AttainColumn.AutoSizeMode = System.Windows.Forms.DataGridViewAutoSizeColumnMode.DisplayedCells
        Me.AttainColumn.DataPropertyName = "Attain"
        Me.AttainColumn.HeaderText = "Attain"
        Me.AttainColumn.Name = "AttainColumn"
        Me.AttainColumn.ReadOnly = True
        Me.AttainColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AttainColumn.SortMode = System.Windows.Forms.DataGridViewColumnSortMode.NotSortable
        Me.AttainColumn.ToolTipText = "The action to carry out when opening an application or document specified by the " & _
            "file name in the ""Reminding Note / File Path"" cell."
        Me.AttainColumn.Width = 38
        '
        'AttainButtonColumn
        '
        DataGridViewCellStyle6.Alignment = System.Windows.Forms.DataGridViewContentAlignment.MiddleCenter
        DataGridViewCellStyle6.Font = New System.Drawing.Font("Tahoma", 6.75!)
        DataGridViewCellStyle6.NullValue = "..."
        Me.AttainButtonColumn.DefaultCellStyle = DataGridViewCellStyle6
        Me.AttainButtonColumn.HeaderText = ""
        Me.AttainButtonColumn.Name = "AttainButtonColumn"
        Me.AttainButtonColumn.Resizable = System.Windows.Forms.DataGridViewTriState.[False]
        Me.AttainButtonColumn.Text = ""
        Me.AttainButtonColumn.ToolTipText = "Select a Verb"
        Me.AttainButtonColumn.Width = 22
        '
        'EventsTBBindingSource
        '
        Me.EventsTBBindingSource.DataMember = "EventsTB"
        Me.EventsTBBindingSource.DataSource = Me.ClockDBDataSet
        '
        'ClockDBDataSet
        '
        Me.ClockDBDataSet.DataSetName = "ClockDBDataSet"
        Me.ClockDBDataSet.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'EventsTBBindingNavigator
        '
        Me.EventsTBBindingNavigator.AddNewItem = Nothing
        Me.EventsTBBindingNavigator.BindingSource = Me.EventsTBBindingSource
        Me.EventsTBBindingNavigator.CountItem = Me.BindingNavigatorCountItem
        Me.EventsTBBindingNavigator.DeleteItem = Me.BindingNavigatorDeleteItem
        Me.EventsTBBindingNavigator.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.EventsTBBindingNavigator.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BindingNavigatorMoveFirstItem, Me.BindingNavigatorMovePreviousItem, Me.BindingNavigatorSeparator, Me.BindingNavigatorPositionItem, Me.BindingNavigatorCountItem, Me.BindingNavigatorSeparator1, Me.BindingNavigatorMoveNextItem, Me.BindingNavigatorMoveLastItem, Me.BindingNavigatorSeparator2, Me.BindingNavigatorAddNewItem, Me.BindingNavigatorDeleteItem, Me.EventsTBBindingNavigatorSaveItem, Me.ToolStripSeparator1, Me.EditingViewButton, Me.ToolStripSeparator2, Me.IGotItButton})
        Me.EventsTBBindingNavigator.Location = New System.Drawing.Point(3, 16)
        Me.EventsTBBindingNavigator.MoveFirstItem = Me.BindingNavigatorMoveFirstItem
        Me.EventsTBBindingNavigator.MoveLastItem = Me.BindingNavigatorMoveLastItem
        Me.EventsTBBindingNavigator.MoveNextItem = Me.BindingNavigatorMoveNextItem
        Me.EventsTBBindingNavigator.MovePreviousItem = Me.BindingNavigatorMovePreviousItem
        Me.EventsTBBindingNavigator.Name = "EventsTBBindingNavigator"
        Me.EventsTBBindingNavigator.PositionItem = Me.BindingNavigatorPositionItem
        Me.EventsTBBindingNavigator.Size = New System.Drawing.Size(982, 25)
        Me.EventsTBBindingNavigator.TabIndex = 1
        Me.EventsTBBindingNavigator.Text = "BindingNavigator1"
        '
        'BindingNavigatorCountItem
        '
        Me.BindingNavigatorCountItem.Name = "BindingNavigatorCountItem"
        Me.BindingNavigatorCountItem.Size = New System.Drawing.Size(36, 22)
        Me.BindingNavigatorCountItem.Text = "of {0}"
        Me.BindingNavigatorCountItem.ToolTipText = "Total number of items"
        '
        'BindingNavigatorDeleteItem
        '
        Me.BindingNavigatorDeleteItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorDeleteItem.Image = CType(resources.GetObject("BindingNavigatorDeleteItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorDeleteItem.Name = "BindingNavigatorDeleteItem"
        Me.BindingNavigatorDeleteItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorDeleteItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorDeleteItem.Text = "Delete event"
        '
        'BindingNavigatorMoveFirstItem
        '
        Me.BindingNavigatorMoveFirstItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveFirstItem.Image = CType(resources.GetObject("BindingNavigatorMoveFirstItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveFirstItem.Name = "BindingNavigatorMoveFirstItem"
        Me.BindingNavigatorMoveFirstItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveFirstItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveFirstItem.Text = "Move first"
        '
        'BindingNavigatorMovePreviousItem
        '
        Me.BindingNavigatorMovePreviousItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMovePreviousItem.Image = CType(resources.GetObject("BindingNavigatorMovePreviousItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMovePreviousItem.Name = "BindingNavigatorMovePreviousItem"
        Me.BindingNavigatorMovePreviousItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMovePreviousItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMovePreviousItem.Text = "Move previous"
        '
        'BindingNavigatorSeparator
        '
        Me.BindingNavigatorSeparator.Name = "BindingNavigatorSeparator"
        Me.BindingNavigatorSeparator.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorPositionItem
        '
        Me.BindingNavigatorPositionItem.AccessibleName = "Position"
        Me.BindingNavigatorPositionItem.AutoSize = False
        Me.BindingNavigatorPositionItem.Name = "BindingNavigatorPositionItem"
        Me.BindingNavigatorPositionItem.Size = New System.Drawing.Size(50, 21)
        Me.BindingNavigatorPositionItem.Text = "0"
        Me.BindingNavigatorPositionItem.ToolTipText = "Current position"
        '
        'BindingNavigatorSeparator1
        '
        Me.BindingNavigatorSeparator1.Name = "BindingNavigatorSeparator1"
        Me.BindingNavigatorSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorMoveNextItem
        '
        Me.BindingNavigatorMoveNextItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveNextItem.Image = CType(resources.GetObject("BindingNavigatorMoveNextItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveNextItem.Name = "BindingNavigatorMoveNextItem"
        Me.BindingNavigatorMoveNextItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveNextItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveNextItem.Text = "Move next"
        '
        'BindingNavigatorMoveLastItem
        '
        Me.BindingNavigatorMoveLastItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorMoveLastItem.Image = CType(resources.GetObject("BindingNavigatorMoveLastItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorMoveLastItem.Name = "BindingNavigatorMoveLastItem"
        Me.BindingNavigatorMoveLastItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorMoveLastItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorMoveLastItem.Text = "Move last"
        '
        'BindingNavigatorSeparator2
        '
        Me.BindingNavigatorSeparator2.Name = "BindingNavigatorSeparator2"
        Me.BindingNavigatorSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'BindingNavigatorAddNewItem
        '
        Me.BindingNavigatorAddNewItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.BindingNavigatorAddNewItem.Image = CType(resources.GetObject("BindingNavigatorAddNewItem.Image"), System.Drawing.Image)
        Me.BindingNavigatorAddNewItem.Name = "BindingNavigatorAddNewItem"
        Me.BindingNavigatorAddNewItem.RightToLeftAutoMirrorImage = True
        Me.BindingNavigatorAddNewItem.Size = New System.Drawing.Size(23, 22)
        Me.BindingNavigatorAddNewItem.Text = "Add new event"
        '
        'EventsTBBindingNavigatorSaveItem
        '
        Me.EventsTBBindingNavigatorSaveItem.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.EventsTBBindingNavigatorSaveItem.Image = CType(resources.GetObject("EventsTBBindingNavigatorSaveItem.Image"), System.Drawing.Image)
        Me.EventsTBBindingNavigatorSaveItem.Name = "EventsTBBindingNavigatorSaveItem"
        Me.EventsTBBindingNavigatorSaveItem.Size = New System.Drawing.Size(23, 22)
        Me.EventsTBBindingNavigatorSaveItem.Text = "Save Events and Exit"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(6, 25)
        '
        'EditingViewButton
        '
        Me.EditingViewButton.AutoSize = False
        Me.EditingViewButton.Image = CType(resources.GetObject("EditingViewButton.Image"), System.Drawing.Image)
        Me.EditingViewButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.EditingViewButton.Name = "EditingViewButton"
        Me.EditingViewButton.Size = New System.Drawing.Size(75, 22)
        Me.EditingViewButton.Text = "Advanced"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(6, 25)
        '
        'IGotItButton
        '
        Me.IGotItButton.Image = CType(resources.GetObject("IGotItButton.Image"), System.Drawing.Image)
        Me.IGotItButton.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.IGotItButton.Name = "IGotItButton"
        Me.IGotItButton.Size = New System.Drawing.Size(63, 22)
        Me.IGotItButton.Text = "I got it!"
        '
        'EventsTBTableAdapter
        '
        Me.EventsTBTableAdapter.ClearBeforeFill = True
        '
        'EventsForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(1012, 459)
        Me.Controls.Add(Me.GroupBox2)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimizeBox = False
        Me.Name = "EventsForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Desktop Alarm Clock - Events"
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        CType(Me.EventsTBDataGridView, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.EventsTBBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ClockDBDataSet, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EventsTBBindingSource.Sort = "OnceDate,Time"
        CType(Me.EventsTBBindingNavigator, System.ComponentModel.ISupportInitialize).EndInit()
        Me.EventsTBBindingNavigator.ResumeLayout(False)
        Me.EventsTBBindingNavigator.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ClockDBDataSet As DesktopAlarmClock.ClockDBDataSet
    Friend WithEvents EventsTBBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents EventsTBTableAdapter As DesktopAlarmClock.ClockDBDataSetTableAdapters.EventsTBTableAdapter
    Friend WithEvents EventsTBBindingNavigator As System.Windows.Forms.BindingNavigator
    Friend WithEvents BindingNavigatorAddNewItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorCountItem As System.Windows.Forms.ToolStripLabel
    Friend WithEvents BindingNavigatorDeleteItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveFirstItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMovePreviousItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorPositionItem As System.Windows.Forms.ToolStripTextBox
    Friend WithEvents BindingNavigatorSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents BindingNavigatorMoveNextItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorMoveLastItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents BindingNavigatorSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents EventsTBBindingNavigatorSaveItem As System.Windows.Forms.ToolStripButton
    Friend WithEvents EventsTBDataGridView As System.Windows.Forms.DataGridView
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents EditingViewButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents IGotItButton As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents AlarmColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents DateColumn As DesktopAlarmClock.DataGridViewDateTimeColumn
    Friend WithEvents TimeColumn As DesktopAlarmClock.DataGridViewDateTimeColumn
    Friend WithEvents HoursColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents MinutesColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents ActionColumn As System.Windows.Forms.DataGridViewComboBoxColumn
    Friend WithEvents InformationColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents InformationButtonColumn As DesktopAlarmClock.DataGridViewDisableButtonColumn
    Friend WithEvents ArgumentsColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents ArgumentsButtonColumn As DesktopAlarmClock.DataGridViewDisableButtonColumn
    Friend WithEvents AttainColumn As System.Windows.Forms.DataGridViewTextBoxColumn
    Friend WithEvents AttainButtonColumn As DesktopAlarmClock.DataGridViewDisableButtonColumn
End Class
