<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend NotInheritable Class LightingControlForm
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
#End Region
End Class
