<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class TimeZoneForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                _dClock.Dispose()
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(TimeZoneForm))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TimeZoneTextBox = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.TimeZonesComboBox = New System.Windows.Forms.ComboBox()
        Me.TimeGroupBox = New System.Windows.Forms.GroupBox()
        Me.SystemTimeZoneButton = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TimeGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
            Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox1.Controls.Add(Me.TimeZoneTextBox)
        Me.GroupBox1.Location = New System.Drawing.Point(12, 65)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(550, 386)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Information"
        '
        'TimeZoneTextBox
        '
        Me.TimeZoneTextBox.BackColor = System.Drawing.SystemColors.Window
        Me.TimeZoneTextBox.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TimeZoneTextBox.Font = New System.Drawing.Font("Courier New", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TimeZoneTextBox.Location = New System.Drawing.Point(3, 16)
        Me.TimeZoneTextBox.Multiline = True
        Me.TimeZoneTextBox.Name = "TimeZoneTextBox"
        Me.TimeZoneTextBox.ReadOnly = True
        Me.TimeZoneTextBox.ScrollBars = System.Windows.Forms.ScrollBars.Both
        Me.TimeZoneTextBox.Size = New System.Drawing.Size(544, 367)
        Me.TimeZoneTextBox.TabIndex = 0
        Me.TimeZoneTextBox.TabStop = False
        Me.TimeZoneTextBox.WordWrap = False
        '
        'Panel1
        '
        Me.Panel1.BackgroundImage = CType(resources.GetObject("Panel1.BackgroundImage"), System.Drawing.Image)
        Me.Panel1.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.Location = New System.Drawing.Point(3, 16)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(129, 39)
        Me.Panel1.TabIndex = 10
        '
        'Timer1
        '
        Me.Timer1.Enabled = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.GroupBox2.Controls.Add(Me.TimeZonesComboBox)
        Me.GroupBox2.Location = New System.Drawing.Point(12, 12)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(420, 47)
        Me.GroupBox2.TabIndex = 1
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Time Zone"
        '
        'TimeZonesComboBox
        '
        Me.TimeZonesComboBox.Anchor = CType(((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.TimeZonesComboBox.DropDownHeight = 200
        Me.TimeZonesComboBox.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.TimeZonesComboBox.FormattingEnabled = True
        Me.TimeZonesComboBox.IntegralHeight = False
        Me.TimeZonesComboBox.Location = New System.Drawing.Point(6, 19)
        Me.TimeZonesComboBox.Name = "TimeZonesComboBox"
        Me.TimeZonesComboBox.Size = New System.Drawing.Size(408, 21)
        Me.TimeZonesComboBox.TabIndex = 0
        '
        'TimeGroupBox
        '
        Me.TimeGroupBox.Anchor = CType((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left), System.Windows.Forms.AnchorStyles)
        Me.TimeGroupBox.Controls.Add(Me.Panel1)
        Me.TimeGroupBox.Location = New System.Drawing.Point(12, 457)
        Me.TimeGroupBox.Name = "TimeGroupBox"
        Me.TimeGroupBox.Padding = New System.Windows.Forms.Padding(3, 3, 4, 4)
        Me.TimeGroupBox.Size = New System.Drawing.Size(136, 59)
        Me.TimeGroupBox.TabIndex = 2
        Me.TimeGroupBox.TabStop = False
        Me.TimeGroupBox.Text = "Current Time"
        '
        'SystemTimeZoneButton
        '
        Me.SystemTimeZoneButton.Anchor = CType((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.SystemTimeZoneButton.Location = New System.Drawing.Point(438, 28)
        Me.SystemTimeZoneButton.Name = "SystemTimeZoneButton"
        Me.SystemTimeZoneButton.Size = New System.Drawing.Size(121, 26)
        Me.SystemTimeZoneButton.TabIndex = 3
        Me.SystemTimeZoneButton.Text = "System's Time Zone"
        Me.SystemTimeZoneButton.UseVisualStyleBackColor = True
        '
        'Label1
        '
        Me.Label1.Anchor = CType(((System.Windows.Forms.AnchorStyles.Bottom Or System.Windows.Forms.AnchorStyles.Left) _
            Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.Label1.ForeColor = System.Drawing.Color.Red
        Me.Label1.Location = New System.Drawing.Point(164, 473)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(395, 39)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Note the information is based on the windows time zone object and may not be alwa" & _
            "ys accurate for every time zone."
        '
        'TimeZoneForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(574, 527)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.SystemTimeZoneButton)
        Me.Controls.Add(Me.TimeGroupBox)
        Me.Controls.Add(Me.GroupBox2)
        Me.Controls.Add(Me.GroupBox1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MinimumSize = New System.Drawing.Size(414, 168)
        Me.Name = "TimeZoneForm"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Desktop Alarm Clock - Time Zones"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.TimeGroupBox.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents TimeZonesComboBox As System.Windows.Forms.ComboBox
    Friend WithEvents TimeGroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents SystemTimeZoneButton As System.Windows.Forms.Button
    Friend WithEvents TimeZoneTextBox As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
End Class
