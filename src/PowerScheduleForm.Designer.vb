<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PowerScheduleForm
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Public ToolHints As System.Windows.Forms.ToolTip
    Public WithEvents OffAfterCombo As System.Windows.Forms.ComboBox
    Public WithEvents OnAfterCombo As System.Windows.Forms.ComboBox
    Public WithEvents OffAfterLabel As System.Windows.Forms.Label
    Public WithEvents OnAfterLabel As System.Windows.Forms.Label
    Public WithEvents ScheduleGroup As System.Windows.Forms.GroupBox
    Public WithEvents CloseUsbOnSwitchUserCheck As System.Windows.Forms.CheckBox
    Public WithEvents OffOnSwitchUserCheck As System.Windows.Forms.CheckBox
    Public WithEvents OffOnShutdownCheck As System.Windows.Forms.CheckBox
    Public WithEvents OffOnLogoffCheck As System.Windows.Forms.CheckBox
    Public WithEvents OffOnSuspendCheck As System.Windows.Forms.CheckBox
    Public WithEvents OffOnExitCheck As System.Windows.Forms.CheckBox
    Public WithEvents AlwaysOnCheck As System.Windows.Forms.CheckBox
    Public WithEvents PowerSchemeGroup As System.Windows.Forms.GroupBox
    Public WithEvents CloseLabel As System.Windows.Forms.Label
    Public WithEvents PowerHeaderLabel As System.Windows.Forms.Label
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Me.ToolHints = New System.Windows.Forms.ToolTip(Me.components)
        Me.ScheduleGroup = New System.Windows.Forms.GroupBox
        Me.OffAfterCombo = New System.Windows.Forms.ComboBox
        Me.OnAfterCombo = New System.Windows.Forms.ComboBox
        Me.OffAfterLabel = New System.Windows.Forms.Label
        Me.OnAfterLabel = New System.Windows.Forms.Label
        Me.PowerSchemeGroup = New System.Windows.Forms.GroupBox
        Me.CloseUsbOnSwitchUserCheck = New System.Windows.Forms.CheckBox
        Me.OffOnSwitchUserCheck = New System.Windows.Forms.CheckBox
        Me.OffOnShutdownCheck = New System.Windows.Forms.CheckBox
        Me.OffOnLogoffCheck = New System.Windows.Forms.CheckBox
        Me.OffOnSuspendCheck = New System.Windows.Forms.CheckBox
        Me.OffOnExitCheck = New System.Windows.Forms.CheckBox
        Me.AlwaysOnCheck = New System.Windows.Forms.CheckBox
        Me.CloseLabel = New System.Windows.Forms.Label
        Me.PowerHeaderLabel = New System.Windows.Forms.Label
        Me.OffOnScreensaverCheck = New System.Windows.Forms.CheckBox
        Me.ScheduleGroup.SuspendLayout()
        Me.PowerSchemeGroup.SuspendLayout()
        Me.SuspendLayout()
        '
        'ScheduleGroup
        '
        Me.ScheduleGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.ScheduleGroup.Controls.Add(Me.OffAfterCombo)
        Me.ScheduleGroup.Controls.Add(Me.OnAfterCombo)
        Me.ScheduleGroup.Controls.Add(Me.OffAfterLabel)
        Me.ScheduleGroup.Controls.Add(Me.OnAfterLabel)
        Me.ScheduleGroup.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ScheduleGroup.ForeColor = System.Drawing.Color.White
        Me.ScheduleGroup.Location = New System.Drawing.Point(1, 178)
        Me.ScheduleGroup.Name = "ScheduleGroup"
        Me.ScheduleGroup.Padding = New System.Windows.Forms.Padding(0)
        Me.ScheduleGroup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ScheduleGroup.Size = New System.Drawing.Size(213, 70)
        Me.ScheduleGroup.TabIndex = 6
        Me.ScheduleGroup.TabStop = False
        Me.ScheduleGroup.Text = "Schedule Settings"
        '
        'OffAfterCombo
        '
        Me.OffAfterCombo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.OffAfterCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.OffAfterCombo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OffAfterCombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OffAfterCombo.Items.AddRange(New Object() {"12:00 AM", "1:00 AM", "2:00 AM", "3:00 AM", "4:00 AM", "5:00 AM", "6:00 AM", "7:00 AM", "8:00 AM", "9:00 AM", "10:00 AM", "11:00 AM", "12:00 PM", "1:00 PM", "2:00 PM", "3:00 PM", "4:00 PM", "5:00 PM", "6:00 PM", "7:00 PM", "8:00 PM", "9:00 PM", "10:00 PM", "11:00 PM"})
        Me.OffAfterCombo.Location = New System.Drawing.Point(119, 41)
        Me.OffAfterCombo.Name = "OffAfterCombo"
        Me.OffAfterCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OffAfterCombo.Size = New System.Drawing.Size(81, 22)
        Me.OffAfterCombo.TabIndex = 10
        Me.OffAfterCombo.Text = "11:00 AM"
        '
        'OnAfterCombo
        '
        Me.OnAfterCombo.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.OnAfterCombo.Cursor = System.Windows.Forms.Cursors.Default
        Me.OnAfterCombo.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OnAfterCombo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.OnAfterCombo.Items.AddRange(New Object() {"12:00 AM", "1:00 AM", "2:00 AM", "3:00 AM", "4:00 AM", "5:00 AM", "6:00 AM", "7:00 AM", "8:00 AM", "9:00 AM", "10:00 AM", "11:00 AM", "12:00 PM", "1:00 PM", "2:00 PM", "3:00 PM", "4:00 PM", "5:00 PM", "6:00 PM", "7:00 PM", "8:00 PM", "9:00 PM", "10:00 PM", "11:00 PM"})
        Me.OnAfterCombo.Location = New System.Drawing.Point(119, 13)
        Me.OnAfterCombo.Name = "OnAfterCombo"
        Me.OnAfterCombo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OnAfterCombo.Size = New System.Drawing.Size(81, 22)
        Me.OnAfterCombo.TabIndex = 9
        Me.OnAfterCombo.Text = "7:00 AM"
        '
        'OffAfterLabel
        '
        Me.OffAfterLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.OffAfterLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.OffAfterLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OffAfterLabel.ForeColor = System.Drawing.Color.Black
        Me.OffAfterLabel.Location = New System.Drawing.Point(8, 40)
        Me.OffAfterLabel.Name = "OffAfterLabel"
        Me.OffAfterLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OffAfterLabel.Size = New System.Drawing.Size(81, 17)
        Me.OffAfterLabel.TabIndex = 8
        Me.OffAfterLabel.Text = "Lights OFF after"
        '
        'OnAfterLabel
        '
        Me.OnAfterLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(255, Byte), Integer))
        Me.OnAfterLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.OnAfterLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OnAfterLabel.ForeColor = System.Drawing.Color.Black
        Me.OnAfterLabel.Location = New System.Drawing.Point(8, 16)
        Me.OnAfterLabel.Name = "OnAfterLabel"
        Me.OnAfterLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OnAfterLabel.Size = New System.Drawing.Size(81, 17)
        Me.OnAfterLabel.TabIndex = 7
        Me.OnAfterLabel.Text = "Lights ON after"
        '
        'PowerSchemeGroup
        '
        Me.PowerSchemeGroup.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerSchemeGroup.Controls.Add(Me.OffOnScreensaverCheck)
        Me.PowerSchemeGroup.Controls.Add(Me.CloseUsbOnSwitchUserCheck)
        Me.PowerSchemeGroup.Controls.Add(Me.OffOnSwitchUserCheck)
        Me.PowerSchemeGroup.Controls.Add(Me.OffOnShutdownCheck)
        Me.PowerSchemeGroup.Controls.Add(Me.OffOnLogoffCheck)
        Me.PowerSchemeGroup.Controls.Add(Me.OffOnSuspendCheck)
        Me.PowerSchemeGroup.Controls.Add(Me.OffOnExitCheck)
        Me.PowerSchemeGroup.Controls.Add(Me.AlwaysOnCheck)
        Me.PowerSchemeGroup.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerSchemeGroup.ForeColor = System.Drawing.Color.White
        Me.PowerSchemeGroup.Location = New System.Drawing.Point(1, 16)
        Me.PowerSchemeGroup.Name = "PowerSchemeGroup"
        Me.PowerSchemeGroup.Padding = New System.Windows.Forms.Padding(0)
        Me.PowerSchemeGroup.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PowerSchemeGroup.Size = New System.Drawing.Size(213, 157)
        Me.PowerSchemeGroup.TabIndex = 2
        Me.PowerSchemeGroup.TabStop = False
        Me.PowerSchemeGroup.Text = "Power Scheme Settings"
        '
        'CloseUsbOnSwitchUserCheck
        '
        Me.CloseUsbOnSwitchUserCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CloseUsbOnSwitchUserCheck.Checked = True
        Me.CloseUsbOnSwitchUserCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CloseUsbOnSwitchUserCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.CloseUsbOnSwitchUserCheck.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseUsbOnSwitchUserCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.CloseUsbOnSwitchUserCheck.Location = New System.Drawing.Point(8, 135)
        Me.CloseUsbOnSwitchUserCheck.Name = "CloseUsbOnSwitchUserCheck"
        Me.CloseUsbOnSwitchUserCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CloseUsbOnSwitchUserCheck.Size = New System.Drawing.Size(188, 17)
        Me.CloseUsbOnSwitchUserCheck.TabIndex = 14
        Me.CloseUsbOnSwitchUserCheck.Text = "Close USB on Switch User"
        Me.CloseUsbOnSwitchUserCheck.UseVisualStyleBackColor = False
        '
        'OffOnSwitchUserCheck
        '
        Me.OffOnSwitchUserCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OffOnSwitchUserCheck.Checked = True
        Me.OffOnSwitchUserCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OffOnSwitchUserCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.OffOnSwitchUserCheck.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OffOnSwitchUserCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OffOnSwitchUserCheck.Location = New System.Drawing.Point(8, 101)
        Me.OffOnSwitchUserCheck.Name = "OffOnSwitchUserCheck"
        Me.OffOnSwitchUserCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OffOnSwitchUserCheck.Size = New System.Drawing.Size(163, 17)
        Me.OffOnSwitchUserCheck.TabIndex = 13
        Me.OffOnSwitchUserCheck.Text = "OFF on Switch User"
        Me.OffOnSwitchUserCheck.UseVisualStyleBackColor = False
        '
        'OffOnShutdownCheck
        '
        Me.OffOnShutdownCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OffOnShutdownCheck.Checked = True
        Me.OffOnShutdownCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OffOnShutdownCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.OffOnShutdownCheck.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OffOnShutdownCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OffOnShutdownCheck.Location = New System.Drawing.Point(8, 84)
        Me.OffOnShutdownCheck.Name = "OffOnShutdownCheck"
        Me.OffOnShutdownCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OffOnShutdownCheck.Size = New System.Drawing.Size(200, 17)
        Me.OffOnShutdownCheck.TabIndex = 12
        Me.OffOnShutdownCheck.Text = "OFF on Shutdown, Hibernate or Standby"
        Me.OffOnShutdownCheck.UseVisualStyleBackColor = False
        '
        'OffOnLogoffCheck
        '
        Me.OffOnLogoffCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OffOnLogoffCheck.Checked = True
        Me.OffOnLogoffCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OffOnLogoffCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.OffOnLogoffCheck.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OffOnLogoffCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OffOnLogoffCheck.Location = New System.Drawing.Point(8, 50)
        Me.OffOnLogoffCheck.Name = "OffOnLogoffCheck"
        Me.OffOnLogoffCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OffOnLogoffCheck.Size = New System.Drawing.Size(145, 17)
        Me.OffOnLogoffCheck.TabIndex = 11
        Me.OffOnLogoffCheck.Text = "OFF on Logoff"
        Me.OffOnLogoffCheck.UseVisualStyleBackColor = False
        '
        'OffOnSuspendCheck
        '
        Me.OffOnSuspendCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OffOnSuspendCheck.Checked = True
        Me.OffOnSuspendCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OffOnSuspendCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.OffOnSuspendCheck.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OffOnSuspendCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OffOnSuspendCheck.Location = New System.Drawing.Point(8, 67)
        Me.OffOnSuspendCheck.Name = "OffOnSuspendCheck"
        Me.OffOnSuspendCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OffOnSuspendCheck.Size = New System.Drawing.Size(200, 17)
        Me.OffOnSuspendCheck.TabIndex = 5
        Me.OffOnSuspendCheck.Text = "OFF on Suspend or Sleep"
        Me.OffOnSuspendCheck.UseVisualStyleBackColor = False
        '
        'OffOnExitCheck
        '
        Me.OffOnExitCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OffOnExitCheck.Checked = True
        Me.OffOnExitCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OffOnExitCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.OffOnExitCheck.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OffOnExitCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OffOnExitCheck.Location = New System.Drawing.Point(8, 33)
        Me.OffOnExitCheck.Name = "OffOnExitCheck"
        Me.OffOnExitCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OffOnExitCheck.Size = New System.Drawing.Size(129, 17)
        Me.OffOnExitCheck.TabIndex = 4
        Me.OffOnExitCheck.Text = "OFF on Exit"
        Me.OffOnExitCheck.UseVisualStyleBackColor = False
        '
        'AlwaysOnCheck
        '
        Me.AlwaysOnCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.AlwaysOnCheck.Checked = True
        Me.AlwaysOnCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.AlwaysOnCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.AlwaysOnCheck.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AlwaysOnCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.AlwaysOnCheck.Location = New System.Drawing.Point(8, 16)
        Me.AlwaysOnCheck.Name = "AlwaysOnCheck"
        Me.AlwaysOnCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AlwaysOnCheck.Size = New System.Drawing.Size(90, 16)
        Me.AlwaysOnCheck.TabIndex = 3
        Me.AlwaysOnCheck.Text = "Always ON"
        Me.AlwaysOnCheck.UseVisualStyleBackColor = False
        '
        'CloseLabel
        '
        Me.CloseLabel.BackColor = System.Drawing.Color.Black
        Me.CloseLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CloseLabel.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.CloseLabel.Location = New System.Drawing.Point(201, -2)
        Me.CloseLabel.Name = "CloseLabel"
        Me.CloseLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CloseLabel.Size = New System.Drawing.Size(13, 15)
        Me.CloseLabel.TabIndex = 1
        Me.CloseLabel.Text = "X"
        '
        'PowerHeaderLabel
        '
        Me.PowerHeaderLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.PowerHeaderLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.PowerHeaderLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.PowerHeaderLabel.Font = New System.Drawing.Font("Arial", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PowerHeaderLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.PowerHeaderLabel.Location = New System.Drawing.Point(0, -2)
        Me.PowerHeaderLabel.Name = "PowerHeaderLabel"
        Me.PowerHeaderLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PowerHeaderLabel.Size = New System.Drawing.Size(201, 17)
        Me.PowerHeaderLabel.TabIndex = 0
        Me.PowerHeaderLabel.Text = "Energy Saver"
        '
        'OffOnScreensaverCheck
        '
        Me.OffOnScreensaverCheck.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
        Me.OffOnScreensaverCheck.Checked = True
        Me.OffOnScreensaverCheck.CheckState = System.Windows.Forms.CheckState.Checked
        Me.OffOnScreensaverCheck.Cursor = System.Windows.Forms.Cursors.Default
        Me.OffOnScreensaverCheck.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OffOnScreensaverCheck.ForeColor = System.Drawing.SystemColors.ControlText
        Me.OffOnScreensaverCheck.Location = New System.Drawing.Point(8, 118)
        Me.OffOnScreensaverCheck.Name = "OffOnScreensaverCheck"
        Me.OffOnScreensaverCheck.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.OffOnScreensaverCheck.Size = New System.Drawing.Size(192, 17)
        Me.OffOnScreensaverCheck.TabIndex = 15
        Me.OffOnScreensaverCheck.Text = "OFF on Screensaver On"
        Me.OffOnScreensaverCheck.UseVisualStyleBackColor = False
        '
        'PowerScheduleForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
        Me.ClientSize = New System.Drawing.Size(217, 251)
        Me.Controls.Add(Me.ScheduleGroup)
        Me.Controls.Add(Me.PowerSchemeGroup)
        Me.Controls.Add(Me.CloseLabel)
        Me.Controls.Add(Me.PowerHeaderLabel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.Name = "PowerScheduleForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.ScheduleGroup.ResumeLayout(False)
        Me.PowerSchemeGroup.ResumeLayout(False)
        Me.ResumeLayout(False)

        Me.initializing = False
    End Sub
    Public WithEvents OffOnScreensaverCheck As System.Windows.Forms.CheckBox
End Class
