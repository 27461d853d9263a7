<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> Partial Class HardwareConfigForm

    <System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    <System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(Disposing)
    End Sub

    Private components As System.ComponentModel.IContainer
    Public HintToolTip As System.Windows.Forms.ToolTip
    Public WithEvents PortsRefreshTimer As System.Windows.Forms.Timer
    Public WithEvents BuyLabel As System.Windows.Forms.Label
    Public WithEvents PromoLabel As System.Windows.Forms.Label
    Public WithEvents ClearLabel As System.Windows.Forms.Label
    Public WithEvents ChaoticLabel As System.Windows.Forms.Label
    Public WithEvents AllWhiteLabel As System.Windows.Forms.Label
    Public WithEvents IdentifyPortsLabel As System.Windows.Forms.Label
    Public WithEvents PortsGroupBox As System.Windows.Forms.GroupBox
    Public WithEvents PortTextBox8 As System.Windows.Forms.TextBox
    Public WithEvents PortTextBox9 As System.Windows.Forms.TextBox
    Public WithEvents PortTextBox6 As System.Windows.Forms.TextBox
    Public WithEvents PortTextBox7 As System.Windows.Forms.TextBox
    Public WithEvents PortTextBox4 As System.Windows.Forms.TextBox
    Public WithEvents PortTextBox5 As System.Windows.Forms.TextBox
    Public WithEvents PortTextBox2 As System.Windows.Forms.TextBox
    Public WithEvents PortTextBox3 As System.Windows.Forms.TextBox
    Public WithEvents PortTextBox1 As System.Windows.Forms.TextBox
    Public WithEvents PortTextBox0 As System.Windows.Forms.TextBox
    Public WithEvents Wire1Channel1Combo As System.Windows.Forms.ComboBox
    Public WithEvents SerialBox1 As System.Windows.Forms.TextBox
    Public WithEvents Wire1Channel2Combo As System.Windows.Forms.ComboBox
    Public WithEvents Wire2Channel2Combo As System.Windows.Forms.ComboBox
    Public WithEvents SerialBox2 As System.Windows.Forms.TextBox
    Public WithEvents Wire2Channel1Combo As System.Windows.Forms.ComboBox
    Public WithEvents Wire3Channel2Combo As System.Windows.Forms.ComboBox
    Public WithEvents SerialBox3 As System.Windows.Forms.TextBox
    Public WithEvents Wire3Channel1Combo As System.Windows.Forms.ComboBox
    Public WithEvents Wire4Channel2Combo As System.Windows.Forms.ComboBox
    Public WithEvents SerialBox4 As System.Windows.Forms.TextBox
    Public WithEvents Wire4Channel1Combo As System.Windows.Forms.ComboBox
    Public WithEvents Wire5Channel2Combo As System.Windows.Forms.ComboBox
    Public WithEvents SerialBox5 As System.Windows.Forms.TextBox
    Public WithEvents Wire5Channel1Combo As System.Windows.Forms.ComboBox
    Public WithEvents Wire6Channel2Combo As System.Windows.Forms.ComboBox
    Public WithEvents SerialBox6 As System.Windows.Forms.TextBox
    Public WithEvents Wire6Channel1Combo As System.Windows.Forms.ComboBox
    Public WithEvents Wire7Channel2Combo As System.Windows.Forms.ComboBox
    Public WithEvents SerialBox7 As System.Windows.Forms.TextBox
    Public WithEvents Wire7Channel1Combo As System.Windows.Forms.ComboBox
    Public WithEvents Wire8Channel2Combo As System.Windows.Forms.ComboBox
    Public WithEvents SerialBox8 As System.Windows.Forms.TextBox
    Public WithEvents Wire8Channel1Combo As System.Windows.Forms.ComboBox
    Public WithEvents Wire9Channel2Combo As System.Windows.Forms.ComboBox
    Public WithEvents SerialBox9 As System.Windows.Forms.TextBox
    Public WithEvents Wire9Channel1Combo As System.Windows.Forms.ComboBox
    Public WithEvents Wire0Channel2Combo As System.Windows.Forms.ComboBox
    Public WithEvents SerialBox0 As System.Windows.Forms.TextBox
    Public WithEvents Wire0Channel1Combo As System.Windows.Forms.ComboBox
    Public WithEvents CaptionLabel4 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel1 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel2 As System.Windows.Forms.Label
    Public WithEvents CaptionLabel3 As System.Windows.Forms.Label
    Public WithEvents ProfilesGroupBox As System.Windows.Forms.GroupBox
    Public WithEvents CloseLabel As System.Windows.Forms.Label
    Public WithEvents ProfilesHeaderLabel As System.Windows.Forms.Label
    Public WithEvents LoadConfigLabel As System.Windows.Forms.Label
    Public WithEvents SaveConfigLabel As System.Windows.Forms.Label
    Public WithEvents SetDefaultLabel As System.Windows.Forms.Label
    Public WithEvents ConfigAsrLabel As System.Windows.Forms.Label
    Public WithEvents DefaultConfigFileLabel As System.Windows.Forms.Label

    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Me.HintToolTip = New System.Windows.Forms.ToolTip(Me.components)
        Me.ConfigAsrLabel = New System.Windows.Forms.Label()
        Me.DefaultConfigFileLabel = New System.Windows.Forms.Label()
        Me.ClearLabel = New System.Windows.Forms.Label()
        Me.ChaoticLabel = New System.Windows.Forms.Label()
        Me.AllWhiteLabel = New System.Windows.Forms.Label()
        Me.IdentifyPortsLabel = New System.Windows.Forms.Label()
        Me.LoadConfigLabel = New System.Windows.Forms.Label()
        Me.SaveConfigLabel = New System.Windows.Forms.Label()
        Me.SetDefaultLabel = New System.Windows.Forms.Label()
        Me.PortsRefreshTimer = New System.Windows.Forms.Timer(Me.components)
        Me.PortsGroupBox = New System.Windows.Forms.GroupBox()
        Me.BuyLabel = New System.Windows.Forms.Label()
        Me.PromoLabel = New System.Windows.Forms.Label()
        Me.ProfilesGroupBox = New System.Windows.Forms.GroupBox()
        Me.PortTextBox8 = New System.Windows.Forms.TextBox()
        Me.PortTextBox9 = New System.Windows.Forms.TextBox()
        Me.PortTextBox6 = New System.Windows.Forms.TextBox()
        Me.PortTextBox7 = New System.Windows.Forms.TextBox()
        Me.PortTextBox4 = New System.Windows.Forms.TextBox()
        Me.PortTextBox5 = New System.Windows.Forms.TextBox()
        Me.PortTextBox2 = New System.Windows.Forms.TextBox()
        Me.PortTextBox3 = New System.Windows.Forms.TextBox()
        Me.PortTextBox1 = New System.Windows.Forms.TextBox()
        Me.PortTextBox0 = New System.Windows.Forms.TextBox()
        Me.Wire1Channel1Combo = New System.Windows.Forms.ComboBox()
        Me.SerialBox1 = New System.Windows.Forms.TextBox()
        Me.Wire1Channel2Combo = New System.Windows.Forms.ComboBox()
        Me.Wire2Channel2Combo = New System.Windows.Forms.ComboBox()
        Me.SerialBox2 = New System.Windows.Forms.TextBox()
        Me.Wire2Channel1Combo = New System.Windows.Forms.ComboBox()
        Me.Wire3Channel2Combo = New System.Windows.Forms.ComboBox()
        Me.SerialBox3 = New System.Windows.Forms.TextBox()
        Me.Wire3Channel1Combo = New System.Windows.Forms.ComboBox()
        Me.Wire4Channel2Combo = New System.Windows.Forms.ComboBox()
        Me.SerialBox4 = New System.Windows.Forms.TextBox()
        Me.Wire4Channel1Combo = New System.Windows.Forms.ComboBox()
        Me.Wire5Channel2Combo = New System.Windows.Forms.ComboBox()
        Me.SerialBox5 = New System.Windows.Forms.TextBox()
        Me.Wire5Channel1Combo = New System.Windows.Forms.ComboBox()
        Me.Wire6Channel2Combo = New System.Windows.Forms.ComboBox()
        Me.SerialBox6 = New System.Windows.Forms.TextBox()
        Me.Wire6Channel1Combo = New System.Windows.Forms.ComboBox()
        Me.Wire7Channel2Combo = New System.Windows.Forms.ComboBox()
        Me.SerialBox7 = New System.Windows.Forms.TextBox()
        Me.Wire7Channel1Combo = New System.Windows.Forms.ComboBox()
        Me.Wire8Channel2Combo = New System.Windows.Forms.ComboBox()
        Me.SerialBox8 = New System.Windows.Forms.TextBox()
        Me.Wire8Channel1Combo = New System.Windows.Forms.ComboBox()
        Me.Wire9Channel2Combo = New System.Windows.Forms.ComboBox()
        Me.SerialBox9 = New System.Windows.Forms.TextBox()
        Me.Wire9Channel1Combo = New System.Windows.Forms.ComboBox()
        Me.Wire0Channel2Combo = New System.Windows.Forms.ComboBox()
        Me.SerialBox0 = New System.Windows.Forms.TextBox()
        Me.Wire0Channel1Combo = New System.Windows.Forms.ComboBox()
        Me.CaptionLabel4 = New System.Windows.Forms.Label()
        Me.CaptionLabel1 = New System.Windows.Forms.Label()
        Me.CaptionLabel2 = New System.Windows.Forms.Label()
        Me.CaptionLabel3 = New System.Windows.Forms.Label()
        Me.CloseLabel = New System.Windows.Forms.Label()
        Me.ProfilesHeaderLabel = New System.Windows.Forms.Label()
        Me.PortsGroupBox.SuspendLayout()
        Me.ProfilesGroupBox.SuspendLayout()
        Me.SuspendLayout()
        '
        'ConfigAsrLabel
        '
        Me.ConfigAsrLabel.BackColor = System.Drawing.Color.FromArgb(255, 192, 128)
        Me.ConfigAsrLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ConfigAsrLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ConfigAsrLabel.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ConfigAsrLabel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ConfigAsrLabel.Location = New System.Drawing.Point(368, 292)
        Me.ConfigAsrLabel.Name = "ConfigAsrLabel"
        Me.ConfigAsrLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ConfigAsrLabel.Size = New System.Drawing.Size(145, 15)
        Me.ConfigAsrLabel.TabIndex = 52
        Me.ConfigAsrLabel.Text = ""
        Me.HintToolTip.SetToolTip(Me.ConfigAsrLabel, "")
        '
        'DefaultConfigFileLabel
        '
        Me.DefaultConfigFileLabel.BackColor = System.Drawing.Color.FromArgb(128, 128, 128)
        Me.DefaultConfigFileLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.DefaultConfigFileLabel.Enabled = False
        Me.DefaultConfigFileLabel.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.DefaultConfigFileLabel.ForeColor = System.Drawing.Color.FromArgb(224, 224, 224)
        Me.DefaultConfigFileLabel.Location = New System.Drawing.Point(7, 311)
        Me.DefaultConfigFileLabel.Name = "DefaultConfigFileLabel"
        Me.DefaultConfigFileLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.DefaultConfigFileLabel.Size = New System.Drawing.Size(224, 13)
        Me.DefaultConfigFileLabel.TabIndex = 106
        Me.DefaultConfigFileLabel.Text = "DefaultConfigFileLabel"
        Me.HintToolTip.SetToolTip(Me.DefaultConfigFileLabel, "")
        '
        'ClearLabel
        '
        Me.ClearLabel.BackColor = System.Drawing.Color.FromArgb(128, 128, 128)
        Me.ClearLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ClearLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ClearLabel.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ClearLabel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ClearLabel.Location = New System.Drawing.Point(448, 15)
        Me.ClearLabel.Name = "ClearLabel"
        Me.ClearLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ClearLabel.Size = New System.Drawing.Size(65, 15)
        Me.ClearLabel.TabIndex = 52
        Me.ClearLabel.Text = ""
        '
        'ChaoticLabel
        '
        Me.ChaoticLabel.BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        Me.ChaoticLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ChaoticLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ChaoticLabel.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ChaoticLabel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.ChaoticLabel.Location = New System.Drawing.Point(8, 15)
        Me.ChaoticLabel.Name = "ChaoticLabel"
        Me.ChaoticLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ChaoticLabel.Size = New System.Drawing.Size(65, 15)
        Me.ChaoticLabel.TabIndex = 51
        Me.ChaoticLabel.Text = ""
        '
        'AllWhiteLabel
        '
        Me.AllWhiteLabel.BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        Me.AllWhiteLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.AllWhiteLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.AllWhiteLabel.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.AllWhiteLabel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.AllWhiteLabel.Location = New System.Drawing.Point(80, 15)
        Me.AllWhiteLabel.Name = "AllWhiteLabel"
        Me.AllWhiteLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.AllWhiteLabel.Size = New System.Drawing.Size(65, 15)
        Me.AllWhiteLabel.TabIndex = 50
        Me.AllWhiteLabel.Text = ""
        '
        'IdentifyPortsLabel
        '
        Me.IdentifyPortsLabel.BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        Me.IdentifyPortsLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.IdentifyPortsLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.IdentifyPortsLabel.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.IdentifyPortsLabel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.IdentifyPortsLabel.Location = New System.Drawing.Point(152, 15)
        Me.IdentifyPortsLabel.Name = "IdentifyPortsLabel"
        Me.IdentifyPortsLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.IdentifyPortsLabel.Size = New System.Drawing.Size(65, 15)
        Me.IdentifyPortsLabel.TabIndex = 49
        Me.IdentifyPortsLabel.Text = ""
        '
        'LoadConfigLabel
        '
        Me.LoadConfigLabel.BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        Me.LoadConfigLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LoadConfigLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.LoadConfigLabel.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LoadConfigLabel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.LoadConfigLabel.Location = New System.Drawing.Point(7, 292)
        Me.LoadConfigLabel.Name = "LoadConfigLabel"
        Me.LoadConfigLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.LoadConfigLabel.Size = New System.Drawing.Size(43, 15)
        Me.LoadConfigLabel.TabIndex = 49
        Me.LoadConfigLabel.Text = ""
        '
        'SaveConfigLabel
        '
        Me.SaveConfigLabel.BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        Me.SaveConfigLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SaveConfigLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.SaveConfigLabel.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SaveConfigLabel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SaveConfigLabel.Location = New System.Drawing.Point(56, 292)
        Me.SaveConfigLabel.Name = "SaveConfigLabel"
        Me.SaveConfigLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SaveConfigLabel.Size = New System.Drawing.Size(61, 15)
        Me.SaveConfigLabel.TabIndex = 50
        Me.SaveConfigLabel.Text = ""
        '
        'SetDefaultLabel
        '
        Me.SetDefaultLabel.BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        Me.SetDefaultLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.SetDefaultLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.SetDefaultLabel.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SetDefaultLabel.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SetDefaultLabel.Location = New System.Drawing.Point(122, 292)
        Me.SetDefaultLabel.Name = "SetDefaultLabel"
        Me.SetDefaultLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SetDefaultLabel.Size = New System.Drawing.Size(109, 15)
        Me.SetDefaultLabel.TabIndex = 51
        Me.SetDefaultLabel.Text = ""
        '
        'PortsRefreshTimer
        '
        Me.PortsRefreshTimer.Enabled = True
        Me.PortsRefreshTimer.Interval = 50
        '
        'PortsGroupBox
        '
        Me.PortsGroupBox.BackColor = System.Drawing.Color.Gray
        Me.PortsGroupBox.Controls.Add(Me.ClearLabel)
        Me.PortsGroupBox.Controls.Add(Me.ChaoticLabel)
        Me.PortsGroupBox.Controls.Add(Me.AllWhiteLabel)
        Me.PortsGroupBox.Controls.Add(Me.IdentifyPortsLabel)
        Me.PortsGroupBox.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PortsGroupBox.ForeColor = System.Drawing.Color.FromArgb(255, 192, 128)
        Me.PortsGroupBox.Location = New System.Drawing.Point(2, 329)
        Me.PortsGroupBox.Name = "PortsGroupBox"
        Me.PortsGroupBox.Padding = New System.Windows.Forms.Padding(0)
        Me.PortsGroupBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PortsGroupBox.Size = New System.Drawing.Size(525, 49)
        Me.PortsGroupBox.TabIndex = 48
        Me.PortsGroupBox.TabStop = False
        Me.PortsGroupBox.Text = ""
        '
        'BuyLabel
        '
        Me.BuyLabel.BackColor = System.Drawing.Color.Transparent
        Me.BuyLabel.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.BuyLabel.ForeColor = System.Drawing.Color.FromArgb(192, 64, 0)
        Me.BuyLabel.Location = New System.Drawing.Point(418, 381)
        Me.BuyLabel.Name = "BuyLabel"
        Me.BuyLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.BuyLabel.Size = New System.Drawing.Size(30, 17)
        Me.BuyLabel.TabIndex = 54
        Me.BuyLabel.Text = ""
        '
        'PromoLabel
        '
        Me.PromoLabel.BackColor = System.Drawing.Color.Transparent
        Me.PromoLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.PromoLabel.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PromoLabel.ForeColor = System.Drawing.Color.DimGray
        Me.PromoLabel.Location = New System.Drawing.Point(4, 381)
        Me.PromoLabel.Name = "PromoLabel"
        Me.PromoLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PromoLabel.Size = New System.Drawing.Size(418, 19)
        Me.PromoLabel.TabIndex = 53
        Me.PromoLabel.Text = ""
        '
        'ProfilesGroupBox
        '
        Me.ProfilesGroupBox.BackColor = System.Drawing.Color.FromArgb(128, 128, 128)
        Me.ProfilesGroupBox.Controls.Add(Me.PortTextBox8)
        Me.ProfilesGroupBox.Controls.Add(Me.PortTextBox9)
        Me.ProfilesGroupBox.Controls.Add(Me.PortTextBox6)
        Me.ProfilesGroupBox.Controls.Add(Me.PortTextBox7)
        Me.ProfilesGroupBox.Controls.Add(Me.PortTextBox4)
        Me.ProfilesGroupBox.Controls.Add(Me.PortTextBox5)
        Me.ProfilesGroupBox.Controls.Add(Me.PortTextBox2)
        Me.ProfilesGroupBox.Controls.Add(Me.PortTextBox3)
        Me.ProfilesGroupBox.Controls.Add(Me.PortTextBox1)
        Me.ProfilesGroupBox.Controls.Add(Me.PortTextBox0)
        Me.ProfilesGroupBox.Controls.Add(Me.Wire1Channel1Combo)
        Me.ProfilesGroupBox.Controls.Add(Me.SerialBox1)
        Me.ProfilesGroupBox.Controls.Add(Me.Wire1Channel2Combo)
        Me.ProfilesGroupBox.Controls.Add(Me.Wire2Channel2Combo)
        Me.ProfilesGroupBox.Controls.Add(Me.SerialBox2)
        Me.ProfilesGroupBox.Controls.Add(Me.Wire2Channel1Combo)
        Me.ProfilesGroupBox.Controls.Add(Me.Wire3Channel2Combo)
        Me.ProfilesGroupBox.Controls.Add(Me.SerialBox3)
        Me.ProfilesGroupBox.Controls.Add(Me.Wire3Channel1Combo)
        Me.ProfilesGroupBox.Controls.Add(Me.Wire4Channel2Combo)
        Me.ProfilesGroupBox.Controls.Add(Me.SerialBox4)
        Me.ProfilesGroupBox.Controls.Add(Me.Wire4Channel1Combo)
        Me.ProfilesGroupBox.Controls.Add(Me.Wire5Channel2Combo)
        Me.ProfilesGroupBox.Controls.Add(Me.SerialBox5)
        Me.ProfilesGroupBox.Controls.Add(Me.Wire5Channel1Combo)
        Me.ProfilesGroupBox.Controls.Add(Me.Wire6Channel2Combo)
        Me.ProfilesGroupBox.Controls.Add(Me.SerialBox6)
        Me.ProfilesGroupBox.Controls.Add(Me.Wire6Channel1Combo)
        Me.ProfilesGroupBox.Controls.Add(Me.Wire7Channel2Combo)
        Me.ProfilesGroupBox.Controls.Add(Me.SerialBox7)
        Me.ProfilesGroupBox.Controls.Add(Me.Wire7Channel1Combo)
        Me.ProfilesGroupBox.Controls.Add(Me.Wire8Channel2Combo)
        Me.ProfilesGroupBox.Controls.Add(Me.SerialBox8)
        Me.ProfilesGroupBox.Controls.Add(Me.Wire8Channel1Combo)
        Me.ProfilesGroupBox.Controls.Add(Me.Wire9Channel2Combo)
        Me.ProfilesGroupBox.Controls.Add(Me.SerialBox9)
        Me.ProfilesGroupBox.Controls.Add(Me.Wire9Channel1Combo)
        Me.ProfilesGroupBox.Controls.Add(Me.Wire0Channel2Combo)
        Me.ProfilesGroupBox.Controls.Add(Me.SerialBox0)
        Me.ProfilesGroupBox.Controls.Add(Me.Wire0Channel1Combo)
        Me.ProfilesGroupBox.Controls.Add(Me.CaptionLabel4)
        Me.ProfilesGroupBox.Controls.Add(Me.CaptionLabel1)
        Me.ProfilesGroupBox.Controls.Add(Me.CaptionLabel2)
        Me.ProfilesGroupBox.Controls.Add(Me.CaptionLabel3)
        Me.ProfilesGroupBox.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProfilesGroupBox.ForeColor = System.Drawing.Color.FromArgb(255, 192, 128)
        Me.ProfilesGroupBox.Location = New System.Drawing.Point(0, 16)
        Me.ProfilesGroupBox.Name = "ProfilesGroupBox"
        Me.ProfilesGroupBox.Padding = New System.Windows.Forms.Padding(0)
        Me.ProfilesGroupBox.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProfilesGroupBox.Size = New System.Drawing.Size(525, 273)
        Me.ProfilesGroupBox.TabIndex = 30
        Me.ProfilesGroupBox.TabStop = False
        Me.ProfilesGroupBox.Text = ""
        '
        'PortTextBox8
        '
        Me.PortTextBox8.AcceptsReturn = True
        Me.PortTextBox8.BackColor = System.Drawing.SystemColors.Window
        Me.PortTextBox8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PortTextBox8.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PortTextBox8.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.PortTextBox8.Location = New System.Drawing.Point(368, 224)
        Me.PortTextBox8.MaxLength = 0
        Me.PortTextBox8.Name = "PortTextBox8"
        Me.PortTextBox8.ReadOnly = True
        Me.PortTextBox8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PortTextBox8.Size = New System.Drawing.Size(145, 20)
        Me.PortTextBox8.TabIndex = 47
        Me.PortTextBox8.TabStop = False
        Me.PortTextBox8.Text = ""
        '
        'PortTextBox9
        '
        Me.PortTextBox9.AcceptsReturn = True
        Me.PortTextBox9.BackColor = System.Drawing.SystemColors.Window
        Me.PortTextBox9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PortTextBox9.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PortTextBox9.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.PortTextBox9.Location = New System.Drawing.Point(368, 248)
        Me.PortTextBox9.MaxLength = 0
        Me.PortTextBox9.Name = "PortTextBox9"
        Me.PortTextBox9.ReadOnly = True
        Me.PortTextBox9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PortTextBox9.Size = New System.Drawing.Size(145, 20)
        Me.PortTextBox9.TabIndex = 46
        Me.PortTextBox9.TabStop = False
        Me.PortTextBox9.Text = ""
        '
        'PortTextBox6
        '
        Me.PortTextBox6.AcceptsReturn = True
        Me.PortTextBox6.BackColor = System.Drawing.SystemColors.Window
        Me.PortTextBox6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PortTextBox6.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PortTextBox6.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.PortTextBox6.Location = New System.Drawing.Point(368, 176)
        Me.PortTextBox6.MaxLength = 0
        Me.PortTextBox6.Name = "PortTextBox6"
        Me.PortTextBox6.ReadOnly = True
        Me.PortTextBox6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PortTextBox6.Size = New System.Drawing.Size(145, 20)
        Me.PortTextBox6.TabIndex = 45
        Me.PortTextBox6.TabStop = False
        Me.PortTextBox6.Text = ""
        '
        'PortTextBox7
        '
        Me.PortTextBox7.AcceptsReturn = True
        Me.PortTextBox7.BackColor = System.Drawing.SystemColors.Window
        Me.PortTextBox7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PortTextBox7.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PortTextBox7.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.PortTextBox7.Location = New System.Drawing.Point(368, 200)
        Me.PortTextBox7.MaxLength = 0
        Me.PortTextBox7.Name = "PortTextBox7"
        Me.PortTextBox7.ReadOnly = True
        Me.PortTextBox7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PortTextBox7.Size = New System.Drawing.Size(145, 20)
        Me.PortTextBox7.TabIndex = 44
        Me.PortTextBox7.TabStop = False
        Me.PortTextBox7.Text = ""
        '
        'PortTextBox4
        '
        Me.PortTextBox4.AcceptsReturn = True
        Me.PortTextBox4.BackColor = System.Drawing.SystemColors.Window
        Me.PortTextBox4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PortTextBox4.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PortTextBox4.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.PortTextBox4.Location = New System.Drawing.Point(368, 128)
        Me.PortTextBox4.MaxLength = 0
        Me.PortTextBox4.Name = "PortTextBox4"
        Me.PortTextBox4.ReadOnly = True
        Me.PortTextBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PortTextBox4.Size = New System.Drawing.Size(145, 20)
        Me.PortTextBox4.TabIndex = 43
        Me.PortTextBox4.TabStop = False
        Me.PortTextBox4.Text = ""
        '
        'PortTextBox5
        '
        Me.PortTextBox5.AcceptsReturn = True
        Me.PortTextBox5.BackColor = System.Drawing.SystemColors.Window
        Me.PortTextBox5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PortTextBox5.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PortTextBox5.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.PortTextBox5.Location = New System.Drawing.Point(368, 152)
        Me.PortTextBox5.MaxLength = 0
        Me.PortTextBox5.Name = "PortTextBox5"
        Me.PortTextBox5.ReadOnly = True
        Me.PortTextBox5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PortTextBox5.Size = New System.Drawing.Size(145, 20)
        Me.PortTextBox5.TabIndex = 42
        Me.PortTextBox5.TabStop = False
        Me.PortTextBox5.Text = ""
        '
        'PortTextBox2
        '
        Me.PortTextBox2.AcceptsReturn = True
        Me.PortTextBox2.BackColor = System.Drawing.SystemColors.Window
        Me.PortTextBox2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PortTextBox2.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PortTextBox2.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.PortTextBox2.Location = New System.Drawing.Point(368, 80)
        Me.PortTextBox2.MaxLength = 0
        Me.PortTextBox2.Name = "PortTextBox2"
        Me.PortTextBox2.ReadOnly = True
        Me.PortTextBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PortTextBox2.Size = New System.Drawing.Size(145, 20)
        Me.PortTextBox2.TabIndex = 41
        Me.PortTextBox2.TabStop = False
        Me.PortTextBox2.Text = ""
        '
        'PortTextBox3
        '
        Me.PortTextBox3.AcceptsReturn = True
        Me.PortTextBox3.BackColor = System.Drawing.SystemColors.Window
        Me.PortTextBox3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PortTextBox3.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PortTextBox3.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.PortTextBox3.Location = New System.Drawing.Point(368, 104)
        Me.PortTextBox3.MaxLength = 0
        Me.PortTextBox3.Name = "PortTextBox3"
        Me.PortTextBox3.ReadOnly = True
        Me.PortTextBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PortTextBox3.Size = New System.Drawing.Size(145, 20)
        Me.PortTextBox3.TabIndex = 40
        Me.PortTextBox3.TabStop = False
        Me.PortTextBox3.Text = ""
        '
        'PortTextBox1
        '
        Me.PortTextBox1.AcceptsReturn = True
        Me.PortTextBox1.BackColor = System.Drawing.SystemColors.Window
        Me.PortTextBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PortTextBox1.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PortTextBox1.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.PortTextBox1.Location = New System.Drawing.Point(368, 56)
        Me.PortTextBox1.MaxLength = 0
        Me.PortTextBox1.Name = "PortTextBox1"
        Me.PortTextBox1.ReadOnly = True
        Me.PortTextBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PortTextBox1.Size = New System.Drawing.Size(145, 20)
        Me.PortTextBox1.TabIndex = 39
        Me.PortTextBox1.TabStop = False
        Me.PortTextBox1.Text = ""
        '
        'PortTextBox0
        '
        Me.PortTextBox0.AcceptsReturn = True
        Me.PortTextBox0.BackColor = System.Drawing.SystemColors.Window
        Me.PortTextBox0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.PortTextBox0.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.PortTextBox0.ForeColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.PortTextBox0.Location = New System.Drawing.Point(368, 32)
        Me.PortTextBox0.MaxLength = 0
        Me.PortTextBox0.Name = "PortTextBox0"
        Me.PortTextBox0.ReadOnly = True
        Me.PortTextBox0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.PortTextBox0.Size = New System.Drawing.Size(145, 20)
        Me.PortTextBox0.TabIndex = 38
        Me.PortTextBox0.TabStop = False
        Me.PortTextBox0.Text = ""
        '
        'Wire1Channel1Combo
        '
        Me.Wire1Channel1Combo.BackColor = System.Drawing.SystemColors.Window
        Me.Wire1Channel1Combo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wire1Channel1Combo.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wire1Channel1Combo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wire1Channel1Combo.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", ""})
        Me.Wire1Channel1Combo.Location = New System.Drawing.Point(80, 56)
        Me.Wire1Channel1Combo.Name = "Wire1Channel1Combo"
        Me.Wire1Channel1Combo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wire1Channel1Combo.Size = New System.Drawing.Size(137, 22)
        Me.Wire1Channel1Combo.TabIndex = 3
        Me.Wire1Channel1Combo.Text = ""
        '
        'SerialBox1
        '
        Me.SerialBox1.AcceptsReturn = True
        Me.SerialBox1.BackColor = System.Drawing.SystemColors.Window
        Me.SerialBox1.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SerialBox1.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SerialBox1.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SerialBox1.Location = New System.Drawing.Point(8, 56)
        Me.SerialBox1.MaxLength = 0
        Me.SerialBox1.Name = "SerialBox1"
        Me.SerialBox1.ReadOnly = True
        Me.SerialBox1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SerialBox1.Size = New System.Drawing.Size(65, 20)
        Me.SerialBox1.TabIndex = 21
        Me.SerialBox1.TabStop = False
        Me.SerialBox1.Text = ""
        '
        'Wire1Channel2Combo
        '
        Me.Wire1Channel2Combo.BackColor = System.Drawing.SystemColors.Window
        Me.Wire1Channel2Combo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wire1Channel2Combo.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wire1Channel2Combo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wire1Channel2Combo.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", ""})
        Me.Wire1Channel2Combo.Location = New System.Drawing.Point(224, 56)
        Me.Wire1Channel2Combo.Name = "Wire1Channel2Combo"
        Me.Wire1Channel2Combo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wire1Channel2Combo.Size = New System.Drawing.Size(137, 22)
        Me.Wire1Channel2Combo.TabIndex = 4
        Me.Wire1Channel2Combo.Text = ""
        '
        'Wire2Channel2Combo
        '
        Me.Wire2Channel2Combo.BackColor = System.Drawing.SystemColors.Window
        Me.Wire2Channel2Combo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wire2Channel2Combo.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wire2Channel2Combo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wire2Channel2Combo.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", ""})
        Me.Wire2Channel2Combo.Location = New System.Drawing.Point(224, 80)
        Me.Wire2Channel2Combo.Name = "Wire2Channel2Combo"
        Me.Wire2Channel2Combo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wire2Channel2Combo.Size = New System.Drawing.Size(137, 22)
        Me.Wire2Channel2Combo.TabIndex = 6
        Me.Wire2Channel2Combo.Text = ""
        '
        'SerialBox2
        '
        Me.SerialBox2.AcceptsReturn = True
        Me.SerialBox2.BackColor = System.Drawing.SystemColors.Window
        Me.SerialBox2.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SerialBox2.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SerialBox2.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SerialBox2.Location = New System.Drawing.Point(8, 80)
        Me.SerialBox2.MaxLength = 0
        Me.SerialBox2.Name = "SerialBox2"
        Me.SerialBox2.ReadOnly = True
        Me.SerialBox2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SerialBox2.Size = New System.Drawing.Size(65, 20)
        Me.SerialBox2.TabIndex = 22
        Me.SerialBox2.TabStop = False
        Me.SerialBox2.Text = ""
        '
        'Wire2Channel1Combo
        '
        Me.Wire2Channel1Combo.BackColor = System.Drawing.SystemColors.Window
        Me.Wire2Channel1Combo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wire2Channel1Combo.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wire2Channel1Combo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wire2Channel1Combo.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", ""})
        Me.Wire2Channel1Combo.Location = New System.Drawing.Point(80, 80)
        Me.Wire2Channel1Combo.Name = "Wire2Channel1Combo"
        Me.Wire2Channel1Combo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wire2Channel1Combo.Size = New System.Drawing.Size(137, 22)
        Me.Wire2Channel1Combo.TabIndex = 5
        Me.Wire2Channel1Combo.Text = ""
        '
        'Wire3Channel2Combo
        '
        Me.Wire3Channel2Combo.BackColor = System.Drawing.SystemColors.Window
        Me.Wire3Channel2Combo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wire3Channel2Combo.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wire3Channel2Combo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wire3Channel2Combo.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", ""})
        Me.Wire3Channel2Combo.Location = New System.Drawing.Point(224, 104)
        Me.Wire3Channel2Combo.Name = "Wire3Channel2Combo"
        Me.Wire3Channel2Combo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wire3Channel2Combo.Size = New System.Drawing.Size(137, 22)
        Me.Wire3Channel2Combo.TabIndex = 8
        Me.Wire3Channel2Combo.Text = ""
        '
        'SerialBox3
        '
        Me.SerialBox3.AcceptsReturn = True
        Me.SerialBox3.BackColor = System.Drawing.SystemColors.Window
        Me.SerialBox3.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SerialBox3.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SerialBox3.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SerialBox3.Location = New System.Drawing.Point(8, 104)
        Me.SerialBox3.MaxLength = 0
        Me.SerialBox3.Name = "SerialBox3"
        Me.SerialBox3.ReadOnly = True
        Me.SerialBox3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SerialBox3.Size = New System.Drawing.Size(65, 20)
        Me.SerialBox3.TabIndex = 23
        Me.SerialBox3.TabStop = False
        Me.SerialBox3.Text = ""
        '
        'Wire3Channel1Combo
        '
        Me.Wire3Channel1Combo.BackColor = System.Drawing.SystemColors.Window
        Me.Wire3Channel1Combo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wire3Channel1Combo.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wire3Channel1Combo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wire3Channel1Combo.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", ""})
        Me.Wire3Channel1Combo.Location = New System.Drawing.Point(80, 104)
        Me.Wire3Channel1Combo.Name = "Wire3Channel1Combo"
        Me.Wire3Channel1Combo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wire3Channel1Combo.Size = New System.Drawing.Size(137, 22)
        Me.Wire3Channel1Combo.TabIndex = 7
        Me.Wire3Channel1Combo.Text = ""
        '
        'Wire4Channel2Combo
        '
        Me.Wire4Channel2Combo.BackColor = System.Drawing.SystemColors.Window
        Me.Wire4Channel2Combo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wire4Channel2Combo.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wire4Channel2Combo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wire4Channel2Combo.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", ""})
        Me.Wire4Channel2Combo.Location = New System.Drawing.Point(224, 128)
        Me.Wire4Channel2Combo.Name = "Wire4Channel2Combo"
        Me.Wire4Channel2Combo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wire4Channel2Combo.Size = New System.Drawing.Size(137, 22)
        Me.Wire4Channel2Combo.TabIndex = 10
        Me.Wire4Channel2Combo.Text = ""
        '
        'SerialBox4
        '
        Me.SerialBox4.AcceptsReturn = True
        Me.SerialBox4.BackColor = System.Drawing.SystemColors.Window
        Me.SerialBox4.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SerialBox4.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SerialBox4.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SerialBox4.Location = New System.Drawing.Point(8, 128)
        Me.SerialBox4.MaxLength = 0
        Me.SerialBox4.Name = "SerialBox4"
        Me.SerialBox4.ReadOnly = True
        Me.SerialBox4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SerialBox4.Size = New System.Drawing.Size(65, 20)
        Me.SerialBox4.TabIndex = 24
        Me.SerialBox4.TabStop = False
        Me.SerialBox4.Text = ""
        '
        'Wire4Channel1Combo
        '
        Me.Wire4Channel1Combo.BackColor = System.Drawing.SystemColors.Window
        Me.Wire4Channel1Combo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wire4Channel1Combo.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wire4Channel1Combo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wire4Channel1Combo.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", ""})
        Me.Wire4Channel1Combo.Location = New System.Drawing.Point(80, 128)
        Me.Wire4Channel1Combo.Name = "Wire4Channel1Combo"
        Me.Wire4Channel1Combo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wire4Channel1Combo.Size = New System.Drawing.Size(137, 22)
        Me.Wire4Channel1Combo.TabIndex = 9
        Me.Wire4Channel1Combo.Text = ""
        '
        'Wire5Channel2Combo
        '
        Me.Wire5Channel2Combo.BackColor = System.Drawing.SystemColors.Window
        Me.Wire5Channel2Combo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wire5Channel2Combo.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wire5Channel2Combo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wire5Channel2Combo.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", ""})
        Me.Wire5Channel2Combo.Location = New System.Drawing.Point(224, 152)
        Me.Wire5Channel2Combo.Name = "Wire5Channel2Combo"
        Me.Wire5Channel2Combo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wire5Channel2Combo.Size = New System.Drawing.Size(137, 22)
        Me.Wire5Channel2Combo.TabIndex = 12
        Me.Wire5Channel2Combo.Text = ""
        '
        'SerialBox5
        '
        Me.SerialBox5.AcceptsReturn = True
        Me.SerialBox5.BackColor = System.Drawing.SystemColors.Window
        Me.SerialBox5.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SerialBox5.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SerialBox5.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SerialBox5.Location = New System.Drawing.Point(8, 152)
        Me.SerialBox5.MaxLength = 0
        Me.SerialBox5.Name = "SerialBox5"
        Me.SerialBox5.ReadOnly = True
        Me.SerialBox5.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SerialBox5.Size = New System.Drawing.Size(65, 20)
        Me.SerialBox5.TabIndex = 25
        Me.SerialBox5.TabStop = False
        Me.SerialBox5.Text = ""
        '
        'Wire5Channel1Combo
        '
        Me.Wire5Channel1Combo.BackColor = System.Drawing.SystemColors.Window
        Me.Wire5Channel1Combo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wire5Channel1Combo.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wire5Channel1Combo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wire5Channel1Combo.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", ""})
        Me.Wire5Channel1Combo.Location = New System.Drawing.Point(80, 152)
        Me.Wire5Channel1Combo.Name = "Wire5Channel1Combo"
        Me.Wire5Channel1Combo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wire5Channel1Combo.Size = New System.Drawing.Size(137, 22)
        Me.Wire5Channel1Combo.TabIndex = 11
        Me.Wire5Channel1Combo.Text = ""
        '
        'Wire6Channel2Combo
        '
        Me.Wire6Channel2Combo.BackColor = System.Drawing.SystemColors.Window
        Me.Wire6Channel2Combo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wire6Channel2Combo.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wire6Channel2Combo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wire6Channel2Combo.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", ""})
        Me.Wire6Channel2Combo.Location = New System.Drawing.Point(224, 176)
        Me.Wire6Channel2Combo.Name = "Wire6Channel2Combo"
        Me.Wire6Channel2Combo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wire6Channel2Combo.Size = New System.Drawing.Size(137, 22)
        Me.Wire6Channel2Combo.TabIndex = 14
        Me.Wire6Channel2Combo.Text = ""
        '
        'SerialBox6
        '
        Me.SerialBox6.AcceptsReturn = True
        Me.SerialBox6.BackColor = System.Drawing.SystemColors.Window
        Me.SerialBox6.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SerialBox6.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SerialBox6.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SerialBox6.Location = New System.Drawing.Point(8, 176)
        Me.SerialBox6.MaxLength = 0
        Me.SerialBox6.Name = "SerialBox6"
        Me.SerialBox6.ReadOnly = True
        Me.SerialBox6.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SerialBox6.Size = New System.Drawing.Size(65, 20)
        Me.SerialBox6.TabIndex = 26
        Me.SerialBox6.TabStop = False
        Me.SerialBox6.Text = ""
        '
        'Wire6Channel1Combo
        '
        Me.Wire6Channel1Combo.BackColor = System.Drawing.SystemColors.Window
        Me.Wire6Channel1Combo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wire6Channel1Combo.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wire6Channel1Combo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wire6Channel1Combo.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", ""})
        Me.Wire6Channel1Combo.Location = New System.Drawing.Point(80, 176)
        Me.Wire6Channel1Combo.Name = "Wire6Channel1Combo"
        Me.Wire6Channel1Combo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wire6Channel1Combo.Size = New System.Drawing.Size(137, 22)
        Me.Wire6Channel1Combo.TabIndex = 13
        Me.Wire6Channel1Combo.Text = ""
        '
        'Wire7Channel2Combo
        '
        Me.Wire7Channel2Combo.BackColor = System.Drawing.SystemColors.Window
        Me.Wire7Channel2Combo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wire7Channel2Combo.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wire7Channel2Combo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wire7Channel2Combo.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", ""})
        Me.Wire7Channel2Combo.Location = New System.Drawing.Point(224, 200)
        Me.Wire7Channel2Combo.Name = "Wire7Channel2Combo"
        Me.Wire7Channel2Combo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wire7Channel2Combo.Size = New System.Drawing.Size(137, 22)
        Me.Wire7Channel2Combo.TabIndex = 16
        Me.Wire7Channel2Combo.Text = ""
        '
        'SerialBox7
        '
        Me.SerialBox7.AcceptsReturn = True
        Me.SerialBox7.BackColor = System.Drawing.SystemColors.Window
        Me.SerialBox7.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SerialBox7.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SerialBox7.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SerialBox7.Location = New System.Drawing.Point(8, 200)
        Me.SerialBox7.MaxLength = 0
        Me.SerialBox7.Name = "SerialBox7"
        Me.SerialBox7.ReadOnly = True
        Me.SerialBox7.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SerialBox7.Size = New System.Drawing.Size(65, 20)
        Me.SerialBox7.TabIndex = 27
        Me.SerialBox7.TabStop = False
        Me.SerialBox7.Text = ""
        '
        'Wire7Channel1Combo
        '
        Me.Wire7Channel1Combo.BackColor = System.Drawing.SystemColors.Window
        Me.Wire7Channel1Combo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wire7Channel1Combo.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wire7Channel1Combo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wire7Channel1Combo.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", ""})
        Me.Wire7Channel1Combo.Location = New System.Drawing.Point(80, 200)
        Me.Wire7Channel1Combo.Name = "Wire7Channel1Combo"
        Me.Wire7Channel1Combo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wire7Channel1Combo.Size = New System.Drawing.Size(137, 22)
        Me.Wire7Channel1Combo.TabIndex = 15
        Me.Wire7Channel1Combo.Text = ""
        '
        'Wire8Channel2Combo
        '
        Me.Wire8Channel2Combo.BackColor = System.Drawing.SystemColors.Window
        Me.Wire8Channel2Combo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wire8Channel2Combo.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wire8Channel2Combo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wire8Channel2Combo.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", ""})
        Me.Wire8Channel2Combo.Location = New System.Drawing.Point(224, 224)
        Me.Wire8Channel2Combo.Name = "Wire8Channel2Combo"
        Me.Wire8Channel2Combo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wire8Channel2Combo.Size = New System.Drawing.Size(137, 22)
        Me.Wire8Channel2Combo.TabIndex = 18
        Me.Wire8Channel2Combo.Text = ""
        '
        'SerialBox8
        '
        Me.SerialBox8.AcceptsReturn = True
        Me.SerialBox8.BackColor = System.Drawing.SystemColors.Window
        Me.SerialBox8.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SerialBox8.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SerialBox8.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SerialBox8.Location = New System.Drawing.Point(8, 224)
        Me.SerialBox8.MaxLength = 0
        Me.SerialBox8.Name = "SerialBox8"
        Me.SerialBox8.ReadOnly = True
        Me.SerialBox8.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SerialBox8.Size = New System.Drawing.Size(65, 20)
        Me.SerialBox8.TabIndex = 28
        Me.SerialBox8.TabStop = False
        Me.SerialBox8.Text = ""
        '
        'Wire8Channel1Combo
        '
        Me.Wire8Channel1Combo.BackColor = System.Drawing.SystemColors.Window
        Me.Wire8Channel1Combo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wire8Channel1Combo.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wire8Channel1Combo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wire8Channel1Combo.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", ""})
        Me.Wire8Channel1Combo.Location = New System.Drawing.Point(80, 224)
        Me.Wire8Channel1Combo.Name = "Wire8Channel1Combo"
        Me.Wire8Channel1Combo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wire8Channel1Combo.Size = New System.Drawing.Size(137, 22)
        Me.Wire8Channel1Combo.TabIndex = 17
        Me.Wire8Channel1Combo.Text = ""
        '
        'Wire9Channel2Combo
        '
        Me.Wire9Channel2Combo.BackColor = System.Drawing.SystemColors.Window
        Me.Wire9Channel2Combo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wire9Channel2Combo.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wire9Channel2Combo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wire9Channel2Combo.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", ""})
        Me.Wire9Channel2Combo.Location = New System.Drawing.Point(224, 248)
        Me.Wire9Channel2Combo.Name = "Wire9Channel2Combo"
        Me.Wire9Channel2Combo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wire9Channel2Combo.Size = New System.Drawing.Size(137, 22)
        Me.Wire9Channel2Combo.TabIndex = 20
        Me.Wire9Channel2Combo.Text = ""
        '
        'SerialBox9
        '
        Me.SerialBox9.AcceptsReturn = True
        Me.SerialBox9.BackColor = System.Drawing.SystemColors.Window
        Me.SerialBox9.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SerialBox9.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SerialBox9.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SerialBox9.Location = New System.Drawing.Point(8, 248)
        Me.SerialBox9.MaxLength = 0
        Me.SerialBox9.Name = "SerialBox9"
        Me.SerialBox9.ReadOnly = True
        Me.SerialBox9.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SerialBox9.Size = New System.Drawing.Size(65, 20)
        Me.SerialBox9.TabIndex = 29
        Me.SerialBox9.TabStop = False
        Me.SerialBox9.Text = ""
        '
        'Wire9Channel1Combo
        '
        Me.Wire9Channel1Combo.BackColor = System.Drawing.SystemColors.Window
        Me.Wire9Channel1Combo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wire9Channel1Combo.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wire9Channel1Combo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wire9Channel1Combo.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", ""})
        Me.Wire9Channel1Combo.Location = New System.Drawing.Point(80, 248)
        Me.Wire9Channel1Combo.Name = "Wire9Channel1Combo"
        Me.Wire9Channel1Combo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wire9Channel1Combo.Size = New System.Drawing.Size(137, 22)
        Me.Wire9Channel1Combo.TabIndex = 19
        Me.Wire9Channel1Combo.Text = ""
        '
        'Wire0Channel2Combo
        '
        Me.Wire0Channel2Combo.BackColor = System.Drawing.SystemColors.Window
        Me.Wire0Channel2Combo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wire0Channel2Combo.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wire0Channel2Combo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wire0Channel2Combo.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", ""})
        Me.Wire0Channel2Combo.Location = New System.Drawing.Point(224, 32)
        Me.Wire0Channel2Combo.Name = "Wire0Channel2Combo"
        Me.Wire0Channel2Combo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wire0Channel2Combo.Size = New System.Drawing.Size(137, 22)
        Me.Wire0Channel2Combo.TabIndex = 2
        Me.Wire0Channel2Combo.Text = ""
        '
        'SerialBox0
        '
        Me.SerialBox0.AcceptsReturn = True
        Me.SerialBox0.BackColor = System.Drawing.SystemColors.Window
        Me.SerialBox0.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.SerialBox0.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.SerialBox0.ForeColor = System.Drawing.SystemColors.WindowText
        Me.SerialBox0.Location = New System.Drawing.Point(8, 32)
        Me.SerialBox0.MaxLength = 0
        Me.SerialBox0.Name = "SerialBox0"
        Me.SerialBox0.ReadOnly = True
        Me.SerialBox0.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.SerialBox0.Size = New System.Drawing.Size(65, 20)
        Me.SerialBox0.TabIndex = 0
        Me.SerialBox0.TabStop = False
        Me.SerialBox0.Text = ""
        '
        'Wire0Channel1Combo
        '
        Me.Wire0Channel1Combo.BackColor = System.Drawing.SystemColors.Window
        Me.Wire0Channel1Combo.Cursor = System.Windows.Forms.Cursors.Default
        Me.Wire0Channel1Combo.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Wire0Channel1Combo.ForeColor = System.Drawing.SystemColors.WindowText
        Me.Wire0Channel1Combo.Items.AddRange(New Object() {"", "", "", "", "", "", "", "", ""})
        Me.Wire0Channel1Combo.Location = New System.Drawing.Point(80, 32)
        Me.Wire0Channel1Combo.Name = "Wire0Channel1Combo"
        Me.Wire0Channel1Combo.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.Wire0Channel1Combo.Size = New System.Drawing.Size(137, 22)
        Me.Wire0Channel1Combo.TabIndex = 1
        Me.Wire0Channel1Combo.Text = ""
        '
        'CaptionLabel4
        '
        Me.CaptionLabel4.BackColor = System.Drawing.Color.FromArgb(128, 128, 128)
        Me.CaptionLabel4.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel4.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel4.ForeColor = System.Drawing.Color.White
        Me.CaptionLabel4.Location = New System.Drawing.Point(368, 16)
        Me.CaptionLabel4.Name = "CaptionLabel4"
        Me.CaptionLabel4.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel4.Size = New System.Drawing.Size(137, 17)
        Me.CaptionLabel4.TabIndex = 37
        Me.CaptionLabel4.Text = ""
        '
        'CaptionLabel1
        '
        Me.CaptionLabel1.BackColor = System.Drawing.Color.FromArgb(128, 128, 128)
        Me.CaptionLabel1.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel1.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel1.ForeColor = System.Drawing.Color.White
        Me.CaptionLabel1.Location = New System.Drawing.Point(8, 16)
        Me.CaptionLabel1.Name = "CaptionLabel1"
        Me.CaptionLabel1.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel1.Size = New System.Drawing.Size(65, 17)
        Me.CaptionLabel1.TabIndex = 35
        Me.CaptionLabel1.Text = ""
        '
        'CaptionLabel2
        '
        Me.CaptionLabel2.BackColor = System.Drawing.Color.FromArgb(128, 128, 128)
        Me.CaptionLabel2.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel2.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel2.ForeColor = System.Drawing.Color.White
        Me.CaptionLabel2.Location = New System.Drawing.Point(80, 16)
        Me.CaptionLabel2.Name = "CaptionLabel2"
        Me.CaptionLabel2.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel2.Size = New System.Drawing.Size(137, 17)
        Me.CaptionLabel2.TabIndex = 34
        Me.CaptionLabel2.Text = ""
        '
        'CaptionLabel3
        '
        Me.CaptionLabel3.BackColor = System.Drawing.Color.FromArgb(128, 128, 128)
        Me.CaptionLabel3.Cursor = System.Windows.Forms.Cursors.Default
        Me.CaptionLabel3.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CaptionLabel3.ForeColor = System.Drawing.Color.White
        Me.CaptionLabel3.Location = New System.Drawing.Point(224, 16)
        Me.CaptionLabel3.Name = "CaptionLabel3"
        Me.CaptionLabel3.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CaptionLabel3.Size = New System.Drawing.Size(137, 17)
        Me.CaptionLabel3.TabIndex = 33
        Me.CaptionLabel3.Text = ""
        '
        'CloseLabel
        '
        Me.CloseLabel.BackColor = System.Drawing.Color.Black
        Me.CloseLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.CloseLabel.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CloseLabel.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.CloseLabel.Location = New System.Drawing.Point(516, 0)
        Me.CloseLabel.Name = "CloseLabel"
        Me.CloseLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.CloseLabel.Size = New System.Drawing.Size(11, 15)
        Me.CloseLabel.TabIndex = 32
        Me.CloseLabel.Text = ""
        '
        'ProfilesHeaderLabel
        '
        Me.ProfilesHeaderLabel.BackColor = System.Drawing.Color.FromArgb(64, 64, 64)
        Me.ProfilesHeaderLabel.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.ProfilesHeaderLabel.Cursor = System.Windows.Forms.Cursors.Default
        Me.ProfilesHeaderLabel.Font = New System.Drawing.Font("", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ProfilesHeaderLabel.ForeColor = System.Drawing.Color.FromArgb(255, 128, 0)
        Me.ProfilesHeaderLabel.Location = New System.Drawing.Point(0, 0)
        Me.ProfilesHeaderLabel.Name = "ProfilesHeaderLabel"
        Me.ProfilesHeaderLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ProfilesHeaderLabel.Size = New System.Drawing.Size(513, 15)
        Me.ProfilesHeaderLabel.TabIndex = 31
        Me.ProfilesHeaderLabel.Text = ""
        '
        'HardwareConfigForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.FromArgb(192, 192, 192)
        Me.ClientSize = New System.Drawing.Size(528, 401)
        Me.Controls.Add(Me.BuyLabel)
        Me.Controls.Add(Me.DefaultConfigFileLabel)
        Me.Controls.Add(Me.PromoLabel)
        Me.Controls.Add(Me.ConfigAsrLabel)
        Me.Controls.Add(Me.LoadConfigLabel)
        Me.Controls.Add(Me.SaveConfigLabel)
        Me.Controls.Add(Me.SetDefaultLabel)
        Me.Controls.Add(Me.PortsGroupBox)
        Me.Controls.Add(Me.ProfilesGroupBox)
        Me.Controls.Add(Me.CloseLabel)
        Me.Controls.Add(Me.ProfilesHeaderLabel)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "HardwareConfigForm"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        Me.PortsGroupBox.ResumeLayout(False)
        Me.ProfilesGroupBox.ResumeLayout(False)
        Me.ProfilesGroupBox.PerformLayout()
        Me.ResumeLayout(False)
        InitializingPorts = False
    End Sub

End Class
