<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend NotInheritable Class MainForm
    Inherits System.Windows.Forms.Form
#Region "Windows Form Designer generated code "
    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        'This call is required by the Windows Form Designer.
        InitializeComponent()
        InitializeForm()
    End Sub
    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not _components Is Nothing Then
                _components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    Private _isInitialized As Boolean = True
    'Required by the Windows Form Designer
    Private _components As System.ComponentModel.IContainer
    Public _toolTip As System.Windows.Forms.ToolTip
    Public WithEvents lblSelectDevice As System.Windows.Forms.Label
    Public WithEvents lblDefaultSettings As System.Windows.Forms.Label
    Public WithEvents lblLoadProfile As System.Windows.Forms.Label
    Public WithEvents lblSaveProfile As System.Windows.Forms.Label
    Public WithEvents lblSetDefault As System.Windows.Forms.Label
    Public WithEvents frame7 As System.Windows.Forms.GroupBox
    Public WithEvents opNZone As System.Windows.Forms.RadioButton
    Public WithEvents opWholeScreen As System.Windows.Forms.RadioButton
    Public WithEvents frame6 As System.Windows.Forms.GroupBox
    Public WithEvents scrollGain As System.Windows.Forms.HScrollBar
    Public WithEvents scrollBoost As System.Windows.Forms.HScrollBar
    Public WithEvents lblGain As System.Windows.Forms.Label
    Public WithEvents lblSupernova As System.Windows.Forms.Label
    Public WithEvents boostLabel As System.Windows.Forms.Label
    Public _openFileDialog As System.Windows.Forms.OpenFileDialog
    Public _saveFileDialog As System.Windows.Forms.SaveFileDialog
    Friend WithEvents notifyIcon As System.Windows.Forms.NotifyIcon
    Friend WithEvents bindingSource1 As System.Windows.Forms.BindingSource
    Friend WithEvents label2 As System.Windows.Forms.Label
    Friend WithEvents label1 As System.Windows.Forms.Label
    Friend WithEvents label3 As System.Windows.Forms.Label
    Friend WithEvents chkStartMinimized As System.Windows.Forms.CheckBox
    Friend WithEvents colorDialog As System.Windows.Forms.ColorDialog
    Friend WithEvents pctCapture As System.Windows.Forms.PictureBox
    Friend WithEvents sclMeditate As System.Windows.Forms.HScrollBar
    Friend WithEvents pictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents pictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents pictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents pictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents pictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents pictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents pictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents pictureBox8 As System.Windows.Forms.PictureBox
    Friend WithEvents pictureBox11 As System.Windows.Forms.PictureBox
    Friend WithEvents pictureBox10 As System.Windows.Forms.PictureBox
    Friend WithEvents pictureBox9 As System.Windows.Forms.PictureBox
    Friend WithEvents pictureBox12 As System.Windows.Forms.PictureBox
    Friend WithEvents tabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents tabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents tabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents groupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents tabPage3 As System.Windows.Forms.TabPage
    Friend WithEvents tabPage4 As System.Windows.Forms.TabPage
    Friend WithEvents lblMonitor As System.Windows.Forms.Label
    Friend WithEvents lblSCRReads As System.Windows.Forms.Label
    Friend WithEvents lblUsable As System.Windows.Forms.Label
    Friend WithEvents rbThemeAquarium As System.Windows.Forms.RadioButton
    Friend WithEvents rbThemeContrast As System.Windows.Forms.RadioButton
    Friend WithEvents chkSmartColors As System.Windows.Forms.CheckBox
    Friend WithEvents lblZone As System.Windows.Forms.Label
    Friend WithEvents lblLoadColorMap As System.Windows.Forms.Label
    Friend WithEvents label8 As System.Windows.Forms.Label
    Friend WithEvents groupBox7 As System.Windows.Forms.GroupBox
    Friend WithEvents pctLEDsTop As System.Windows.Forms.PictureBox
    Friend WithEvents pctLEDsBottom As System.Windows.Forms.PictureBox
    Friend WithEvents pctLEDsLeft As System.Windows.Forms.PictureBox
    Friend WithEvents pctLEDsRight As System.Windows.Forms.PictureBox
    Friend WithEvents tabPage5 As System.Windows.Forms.TabPage
    Friend WithEvents pScreenZones As System.Windows.Forms.PictureBox
    Friend WithEvents lblClearAll As System.Windows.Forms.Label
    Friend WithEvents frame2 As System.Windows.Forms.GroupBox
    Friend WithEvents rbZM6 As System.Windows.Forms.RadioButton
    Friend WithEvents rbZM4 As System.Windows.Forms.RadioButton
    Friend WithEvents rbZM1 As System.Windows.Forms.RadioButton
    Friend WithEvents rbZM3 As System.Windows.Forms.RadioButton
    Friend WithEvents rbZM16 As System.Windows.Forms.RadioButton
    Friend WithEvents rbZM2 As System.Windows.Forms.RadioButton
    Friend WithEvents lblLoadZoneMap As System.Windows.Forms.Label
    Friend WithEvents lblDefaultZoneMap As System.Windows.Forms.Label
    Friend WithEvents pictureBox14 As System.Windows.Forms.PictureBox
    Friend WithEvents pictureBox15 As System.Windows.Forms.PictureBox
    Friend WithEvents groupBox11 As System.Windows.Forms.GroupBox
    Friend WithEvents btnShrinkMe As System.Windows.Forms.Button
    Friend WithEvents lblSerialCommOut As System.Windows.Forms.Label
    Friend WithEvents cmdUpdateAppl As System.Windows.Forms.Button
    Friend WithEvents label14 As System.Windows.Forms.Label
    Friend WithEvents lblRGBDistance As System.Windows.Forms.Label
    Friend WithEvents scrRGBDistance As System.Windows.Forms.HScrollBar
    Friend WithEvents rbThemeDesert As System.Windows.Forms.RadioButton
    Friend WithEvents rbThemeSolaris As System.Windows.Forms.RadioButton
    Friend WithEvents rbThemeDragon As System.Windows.Forms.RadioButton
    Friend WithEvents rbThemeMermaid As System.Windows.Forms.RadioButton
    Friend WithEvents tabPage6 As System.Windows.Forms.TabPage
    Friend WithEvents frame3 As System.Windows.Forms.GroupBox
    Friend WithEvents checkBox1 As System.Windows.Forms.CheckBox
    Friend WithEvents sclUSBPacketsPerSecond As System.Windows.Forms.HScrollBar
    Friend WithEvents lblDataComm As System.Windows.Forms.Label
    Friend WithEvents label6 As System.Windows.Forms.Label
    Friend WithEvents lblUSBComm As System.Windows.Forms.Label
    Friend WithEvents label5 As System.Windows.Forms.Label
    Friend WithEvents groupBox12 As System.Windows.Forms.GroupBox
    Friend WithEvents btSerialCOMStartStop As System.Windows.Forms.Button
    Friend WithEvents label12 As System.Windows.Forms.Label
    Friend WithEvents cbSerialPorts As System.Windows.Forms.ComboBox
    Friend WithEvents btSerialApplySettings As System.Windows.Forms.Button
    Friend WithEvents tbSerialSOM As System.Windows.Forms.TextBox
    Friend WithEvents tbSerialEOM As System.Windows.Forms.TextBox
    Friend WithEvents tbNumOfChannels As System.Windows.Forms.TextBox
    Friend WithEvents label11 As System.Windows.Forms.Label
    Friend WithEvents label9 As System.Windows.Forms.Label
    Friend WithEvents label10 As System.Windows.Forms.Label
    Friend WithEvents btSerialCOMSave As System.Windows.Forms.Button
    Friend WithEvents tbSerialCOMStatus As System.Windows.Forms.TextBox
    Friend WithEvents pZoneMapTile As System.Windows.Forms.PictureBox
    Friend WithEvents screenMapTimer As System.Windows.Forms.Timer
    Friend WithEvents btSaveZoneMap As System.Windows.Forms.Button
    Friend WithEvents rbZM20 As System.Windows.Forms.RadioButton
    Friend WithEvents rbZM10 As System.Windows.Forms.RadioButton
    Friend WithEvents tmrArcadeEffects As System.Windows.Forms.Timer
    Public WithEvents TitleLabel As System.Windows.Forms.Label
    Friend WithEvents notifyMenu As System.Windows.Forms.ContextMenuStrip
    Public WithEvents mnu_Demo As System.Windows.Forms.ToolStripMenuItem
    Public WithEvents ExitMenuItem As System.Windows.Forms.ToolStripMenuItem
    'The controls that the program uses, laid out simply: title, the panel links, the port colours,
    'the status line and the log view.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me._components = New System.ComponentModel.Container()
        Me.TitleLabel = New System.Windows.Forms.Label
        Me.lblSelectDevice = New System.Windows.Forms.Label
        Me.lblHwConfig = New System.Windows.Forms.Label
        Me.lblPower = New System.Windows.Forms.Label
        Me.lblMonitor = New System.Windows.Forms.Label
        Me.lblActivation = New System.Windows.Forms.Label
        Me.lblLog = New System.Windows.Forms.Label
        Me.lstReleaseInfo = New System.Windows.Forms.TextBox
        Me.pictureBox1 = New System.Windows.Forms.PictureBox
        Me.pictureBox2 = New System.Windows.Forms.PictureBox
        Me.pictureBox3 = New System.Windows.Forms.PictureBox
        Me.pictureBox4 = New System.Windows.Forms.PictureBox
        Me.pictureBox5 = New System.Windows.Forms.PictureBox
        Me.pictureBox6 = New System.Windows.Forms.PictureBox
        Me.pictureBox7 = New System.Windows.Forms.PictureBox
        Me.pictureBox8 = New System.Windows.Forms.PictureBox
        Me.pictureBox9 = New System.Windows.Forms.PictureBox
        Me.pictureBox10 = New System.Windows.Forms.PictureBox
        Me.heartbeatTimer = New System.Windows.Forms.Timer(Me._components)
        Me.notifyIcon = New System.Windows.Forms.NotifyIcon(Me._components)
        Me.notifyMenu = New System.Windows.Forms.ContextMenuStrip(Me._components)
        Me.mnu_Demo = New System.Windows.Forms.ToolStripMenuItem
        Me.ExitMenuItem = New System.Windows.Forms.ToolStripMenuItem
        Me._openFileDialog = New System.Windows.Forms.OpenFileDialog
        Me._saveFileDialog = New System.Windows.Forms.SaveFileDialog
        Me.SuspendLayout()
        '
        'TitleLabel
        '
        Me.TitleLabel.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Bold)
        Me.TitleLabel.Location = New System.Drawing.Point(8, 8)
        Me.TitleLabel.Size = New System.Drawing.Size(400, 20)
        '
        'panel links
        '
        Me.lblSelectDevice.Location = New System.Drawing.Point(8, 36)
        Me.lblSelectDevice.Text = "Select device"
        Me.lblHwConfig.Location = New System.Drawing.Point(8, 60)
        Me.lblHwConfig.Text = "Hardware configuration"
        Me.lblPower.Location = New System.Drawing.Point(8, 84)
        Me.lblPower.Text = "Energy saver"
        Me.lblMonitor.Location = New System.Drawing.Point(8, 108)
        Me.lblMonitor.Text = "Channel monitor"
        Me.lblActivation.Location = New System.Drawing.Point(8, 132)
        Me.lblActivation.Text = "Activation"
        For Each link As System.Windows.Forms.Label In New System.Windows.Forms.Label() {Me.lblSelectDevice, Me.lblHwConfig, Me.lblPower, Me.lblMonitor, Me.lblActivation}
            link.Size = New System.Drawing.Size(400, 20)
            link.ForeColor = System.Drawing.Color.Blue
            link.Font = New System.Drawing.Font(Me.Font, System.Drawing.FontStyle.Underline)
        Next
        '
        'port colours
        '
        Dim x As Integer = 8
        For Each port As System.Windows.Forms.PictureBox In New System.Windows.Forms.PictureBox() {Me.pictureBox1, Me.pictureBox2, Me.pictureBox3, Me.pictureBox4, Me.pictureBox5, Me.pictureBox6, Me.pictureBox7, Me.pictureBox8, Me.pictureBox9, Me.pictureBox10}
            port.Name = "pictureBox" & (x \ 40 + 1)
            port.Location = New System.Drawing.Point(x, 160)
            port.Size = New System.Drawing.Size(32, 32)
            port.BackColor = System.Drawing.Color.Black
            port.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
            Me.Controls.Add(port)
            x = x + 40
        Next
        '
        'lblLog
        '
        Me.lblLog.Location = New System.Drawing.Point(8, 200)
        Me.lblLog.Size = New System.Drawing.Size(400, 20)
        '
        'lstReleaseInfo
        '
        Me.lstReleaseInfo.Location = New System.Drawing.Point(8, 224)
        Me.lstReleaseInfo.Size = New System.Drawing.Size(400, 96)
        Me.lstReleaseInfo.Multiline = True
        Me.lstReleaseInfo.ReadOnly = True
        Me.lstReleaseInfo.ScrollBars = System.Windows.Forms.ScrollBars.Vertical
        '
        'heartbeatTimer
        '
        Me.heartbeatTimer.Interval = 100
        '
        'notifyIcon
        '
        Me.mnu_Demo.Text = "Demo"
        Me.ExitMenuItem.Text = "Exit"
        Me.notifyMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.mnu_Demo, Me.ExitMenuItem})
        Me.notifyIcon.ContextMenuStrip = Me.notifyMenu
        Me.notifyIcon.Icon = Me.Icon
        Me.notifyIcon.Visible = True
        '
        'MainForm
        '
        Me.ClientSize = New System.Drawing.Size(416, 328)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.TitleLabel, Me.lblSelectDevice, Me.lblHwConfig, Me.lblPower, Me.lblMonitor, Me.lblActivation, Me.lblLog, Me.lstReleaseInfo})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.Name = "MainForm"
        Me.ResumeLayout(False)
    End Sub
#End Region
End Class
