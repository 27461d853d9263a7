<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class IntensityForm
	Inherits System.Windows.Forms.Form
#Region "Windows Forms Designer generated code "
	<System.Diagnostics.DebuggerNonUserCode()> Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()> Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public HelpToolTip As System.Windows.Forms.ToolTip
	Public WithEvents ToggleButton As System.Windows.Forms.Button
	Public WithEvents Stage2ColorBar1 As System.Windows.Forms.PictureBox
	Public WithEvents Stage2ColorBar2 As System.Windows.Forms.PictureBox
	Public WithEvents Stage2ColorBar3 As System.Windows.Forms.PictureBox
	Public WithEvents Stage2ColorBar4 As System.Windows.Forms.PictureBox
	Public WithEvents Stage2ColorBar5 As System.Windows.Forms.PictureBox
	Public WithEvents Stage2ColorBar6 As System.Windows.Forms.PictureBox
	Public WithEvents Stage2GrayBar4 As System.Windows.Forms.PictureBox
	Public WithEvents Stage2GrayBar5 As System.Windows.Forms.PictureBox
	Public WithEvents Stage2GrayBar3 As System.Windows.Forms.PictureBox
	Public WithEvents Stage2GrayBar2 As System.Windows.Forms.PictureBox
	Public WithEvents Stage2GrayBar6 As System.Windows.Forms.PictureBox
	Public WithEvents Stage2GrayBar1 As System.Windows.Forms.PictureBox
	Public WithEvents Stage1ColorBar1 As System.Windows.Forms.PictureBox
	Public WithEvents Stage1ColorBar2 As System.Windows.Forms.PictureBox
	Public WithEvents Stage1ColorBar3 As System.Windows.Forms.PictureBox
	Public WithEvents Stage1ColorBar4 As System.Windows.Forms.PictureBox
	Public WithEvents Stage1ColorBar5 As System.Windows.Forms.PictureBox
	Public WithEvents Stage1ColorBar6 As System.Windows.Forms.PictureBox
	Public WithEvents Stage1GrayBar4 As System.Windows.Forms.PictureBox
	Public WithEvents Stage1GrayBar5 As System.Windows.Forms.PictureBox
	Public WithEvents Stage1GrayBar3 As System.Windows.Forms.PictureBox
	Public WithEvents Stage1GrayBar2 As System.Windows.Forms.PictureBox
	Public WithEvents Stage1GrayBar6 As System.Windows.Forms.PictureBox
	Public WithEvents Stage1GrayBar1 As System.Windows.Forms.PictureBox
	Public WithEvents GrayBar1 As System.Windows.Forms.PictureBox
	Public WithEvents GrayBar6 As System.Windows.Forms.PictureBox
	Public WithEvents GrayBar2 As System.Windows.Forms.PictureBox
	Public WithEvents GrayBar3 As System.Windows.Forms.PictureBox
	Public WithEvents GrayBar5 As System.Windows.Forms.PictureBox
	Public WithEvents GrayBar4 As System.Windows.Forms.PictureBox
	Public WithEvents ColorBar6 As System.Windows.Forms.PictureBox
	Public WithEvents ColorBar5 As System.Windows.Forms.PictureBox
	Public WithEvents ColorBar4 As System.Windows.Forms.PictureBox
	Public WithEvents ColorBar3 As System.Windows.Forms.PictureBox
	Public WithEvents ColorBar2 As System.Windows.Forms.PictureBox
	Public WithEvents ColorBar1 As System.Windows.Forms.PictureBox
	Public WithEvents ShadowsCaption As System.Windows.Forms.Label
	Public WithEvents ShadowsValue As System.Windows.Forms.Label
	Public WithEvents HeatValue As System.Windows.Forms.Label
	Public WithEvents HeatCaption As System.Windows.Forms.Label
	Public WithEvents ExplosionsValue As System.Windows.Forms.Label
	Public WithEvents ExplosionsCaption As System.Windows.Forms.Label
	Public WithEvents ElectricityValue As System.Windows.Forms.Label
	Public WithEvents ElectricityCaption As System.Windows.Forms.Label
	Public WithEvents FireValue As System.Windows.Forms.Label
	Public WithEvents FireCaption As System.Windows.Forms.Label
	Public WithEvents SmokeValue As System.Windows.Forms.Label
	Public WithEvents SmokeCaption As System.Windows.Forms.Label
	Public WithEvents ColorCaption As System.Windows.Forms.Label
	Public WithEvents WhitesCaption As System.Windows.Forms.Label
	Public WithEvents TotalCaption As System.Windows.Forms.Label
	Public WithEvents TotalValue As System.Windows.Forms.Label
	Public WithEvents WhitesValue As System.Windows.Forms.Label
	Public WithEvents ColorValue As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Me.HelpToolTip = New System.Windows.Forms.ToolTip(components)
		Me.ToggleButton = New System.Windows.Forms.Button
		Me.Stage2ColorBar1 = New System.Windows.Forms.PictureBox
		Me.Stage2ColorBar2 = New System.Windows.Forms.PictureBox
		Me.Stage2ColorBar3 = New System.Windows.Forms.PictureBox
		Me.Stage2ColorBar4 = New System.Windows.Forms.PictureBox
		Me.Stage2ColorBar5 = New System.Windows.Forms.PictureBox
		Me.Stage2ColorBar6 = New System.Windows.Forms.PictureBox
		Me.Stage2GrayBar4 = New System.Windows.Forms.PictureBox
		Me.Stage2GrayBar5 = New System.Windows.Forms.PictureBox
		Me.Stage2GrayBar3 = New System.Windows.Forms.PictureBox
		Me.Stage2GrayBar2 = New System.Windows.Forms.PictureBox
		Me.Stage2GrayBar6 = New System.Windows.Forms.PictureBox
		Me.Stage2GrayBar1 = New System.Windows.Forms.PictureBox
		Me.Stage1ColorBar1 = New System.Windows.Forms.PictureBox
		Me.Stage1ColorBar2 = New System.Windows.Forms.PictureBox
		Me.Stage1ColorBar3 = New System.Windows.Forms.PictureBox
		Me.Stage1ColorBar4 = New System.Windows.Forms.PictureBox
		Me.Stage1ColorBar5 = New System.Windows.Forms.PictureBox
		Me.Stage1ColorBar6 = New System.Windows.Forms.PictureBox
		Me.Stage1GrayBar4 = New System.Windows.Forms.PictureBox
		Me.Stage1GrayBar5 = New System.Windows.Forms.PictureBox
		Me.Stage1GrayBar3 = New System.Windows.Forms.PictureBox
		Me.Stage1GrayBar2 = New System.Windows.Forms.PictureBox
		Me.Stage1GrayBar6 = New System.Windows.Forms.PictureBox
		Me.Stage1GrayBar1 = New System.Windows.Forms.PictureBox
		Me.GrayBar1 = New System.Windows.Forms.PictureBox
		Me.GrayBar6 = New System.Windows.Forms.PictureBox
		Me.GrayBar2 = New System.Windows.Forms.PictureBox
		Me.GrayBar3 = New System.Windows.Forms.PictureBox
		Me.GrayBar5 = New System.Windows.Forms.PictureBox
		Me.GrayBar4 = New System.Windows.Forms.PictureBox
		Me.ColorBar6 = New System.Windows.Forms.PictureBox
		Me.ColorBar5 = New System.Windows.Forms.PictureBox
		Me.ColorBar4 = New System.Windows.Forms.PictureBox
		Me.ColorBar3 = New System.Windows.Forms.PictureBox
		Me.ColorBar2 = New System.Windows.Forms.PictureBox
		Me.ColorBar1 = New System.Windows.Forms.PictureBox
		Me.ShadowsCaption = New System.Windows.Forms.Label
		Me.ShadowsValue = New System.Windows.Forms.Label
		Me.HeatValue = New System.Windows.Forms.Label
		Me.HeatCaption = New System.Windows.Forms.Label
		Me.ExplosionsValue = New System.Windows.Forms.Label
		Me.ExplosionsCaption = New System.Windows.Forms.Label
		Me.ElectricityValue = New System.Windows.Forms.Label
		Me.ElectricityCaption = New System.Windows.Forms.Label
		Me.FireValue = New System.Windows.Forms.Label
		Me.FireCaption = New System.Windows.Forms.Label
		Me.SmokeValue = New System.Windows.Forms.Label
		Me.SmokeCaption = New System.Windows.Forms.Label
		Me.ColorCaption = New System.Windows.Forms.Label
		Me.WhitesCaption = New System.Windows.Forms.Label
		Me.TotalCaption = New System.Windows.Forms.Label
		Me.TotalValue = New System.Windows.Forms.Label
		Me.WhitesValue = New System.Windows.Forms.Label
		Me.ColorValue = New System.Windows.Forms.Label
		CType(Me.Stage2ColorBar1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Stage2ColorBar2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Stage2ColorBar3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Stage2ColorBar4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Stage2ColorBar5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Stage2ColorBar6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Stage2GrayBar4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Stage2GrayBar5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Stage2GrayBar3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Stage2GrayBar2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Stage2GrayBar6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Stage2GrayBar1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Stage1ColorBar1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Stage1ColorBar2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Stage1ColorBar3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Stage1ColorBar4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Stage1ColorBar5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Stage1ColorBar6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Stage1GrayBar4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Stage1GrayBar5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Stage1GrayBar3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Stage1GrayBar2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Stage1GrayBar6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.Stage1GrayBar1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GrayBar1, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GrayBar6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GrayBar2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GrayBar3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GrayBar5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.GrayBar4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ColorBar6, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ColorBar5, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ColorBar4, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ColorBar3, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ColorBar2, System.ComponentModel.ISupportInitialize).BeginInit()
		CType(Me.ColorBar1, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.SuspendLayout()
		'
		'ToggleButton
		'
		Me.ToggleButton.BackColor = System.Drawing.SystemColors.Control
		Me.ToggleButton.Cursor = System.Windows.Forms.Cursors.Default
		Me.ToggleButton.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ToggleButton.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ToggleButton.Location = New System.Drawing.Point(8, 216)
		Me.ToggleButton.Name = "Command1"
		Me.ToggleButton.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ToggleButton.Size = New System.Drawing.Size(89, 25)
		Me.ToggleButton.TabIndex = 55
		Me.ToggleButton.Text = "Hide Bars"
		Me.ToggleButton.UseVisualStyleBackColor = False
		'
		'Stage2ColorBar1
		'
		Me.Stage2ColorBar1.BackColor = System.Drawing.Color.Red
		Me.Stage2ColorBar1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Stage2ColorBar1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Stage2ColorBar1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Stage2ColorBar1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Stage2ColorBar1.Location = New System.Drawing.Point(248, 8)
		Me.Stage2ColorBar1.Name = "s2ColorL1"
		Me.Stage2ColorBar1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Stage2ColorBar1.Size = New System.Drawing.Size(9, 128)
		Me.Stage2ColorBar1.TabIndex = 42
		Me.Stage2ColorBar1.TabStop = False
		'
		'Stage2ColorBar2
		'
		Me.Stage2ColorBar2.BackColor = System.Drawing.Color.Yellow
		Me.Stage2ColorBar2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Stage2ColorBar2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Stage2ColorBar2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Stage2ColorBar2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Stage2ColorBar2.Location = New System.Drawing.Point(256, 8)
		Me.Stage2ColorBar2.Name = "s2ColorL2"
		Me.Stage2ColorBar2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Stage2ColorBar2.Size = New System.Drawing.Size(9, 128)
		Me.Stage2ColorBar2.TabIndex = 41
		Me.Stage2ColorBar2.TabStop = False
		'
		'Stage2ColorBar3
		'
		Me.Stage2ColorBar3.BackColor = System.Drawing.Color.Green
		Me.Stage2ColorBar3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Stage2ColorBar3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Stage2ColorBar3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Stage2ColorBar3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Stage2ColorBar3.Location = New System.Drawing.Point(264, 8)
		Me.Stage2ColorBar3.Name = "s2ColorL3"
		Me.Stage2ColorBar3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Stage2ColorBar3.Size = New System.Drawing.Size(9, 128)
		Me.Stage2ColorBar3.TabIndex = 40
		Me.Stage2ColorBar3.TabStop = False
		'
		'Stage2ColorBar4
		'
		Me.Stage2ColorBar4.BackColor = System.Drawing.Color.Cyan
		Me.Stage2ColorBar4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Stage2ColorBar4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Stage2ColorBar4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Stage2ColorBar4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Stage2ColorBar4.Location = New System.Drawing.Point(272, 8)
		Me.Stage2ColorBar4.Name = "s2ColorL4"
		Me.Stage2ColorBar4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Stage2ColorBar4.Size = New System.Drawing.Size(9, 128)
		Me.Stage2ColorBar4.TabIndex = 39
		Me.Stage2ColorBar4.TabStop = False
		'
		'Stage2ColorBar5
		'
		Me.Stage2ColorBar5.BackColor = System.Drawing.Color.Blue
		Me.Stage2ColorBar5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Stage2ColorBar5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Stage2ColorBar5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Stage2ColorBar5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Stage2ColorBar5.Location = New System.Drawing.Point(280, 8)
		Me.Stage2ColorBar5.Name = "s2ColorL5"
		Me.Stage2ColorBar5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Stage2ColorBar5.Size = New System.Drawing.Size(9, 128)
		Me.Stage2ColorBar5.TabIndex = 38
		Me.Stage2ColorBar5.TabStop = False
		'
		'Stage2ColorBar6
		'
		Me.Stage2ColorBar6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.Stage2ColorBar6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Stage2ColorBar6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Stage2ColorBar6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Stage2ColorBar6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Stage2ColorBar6.Location = New System.Drawing.Point(288, 8)
		Me.Stage2ColorBar6.Name = "s2ColorL6"
		Me.Stage2ColorBar6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Stage2ColorBar6.Size = New System.Drawing.Size(9, 128)
		Me.Stage2ColorBar6.TabIndex = 37
		Me.Stage2ColorBar6.TabStop = False
		'
		'Stage2GrayBar4
		'
		Me.Stage2GrayBar4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Stage2GrayBar4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Stage2GrayBar4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Stage2GrayBar4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Stage2GrayBar4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Stage2GrayBar4.Location = New System.Drawing.Point(320, 8)
		Me.Stage2GrayBar4.Name = "s2GrayL4"
		Me.Stage2GrayBar4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Stage2GrayBar4.Size = New System.Drawing.Size(9, 128)
		Me.Stage2GrayBar4.TabIndex = 36
		Me.Stage2GrayBar4.TabStop = False
		'
		'Stage2GrayBar5
		'
		Me.Stage2GrayBar5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.Stage2GrayBar5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Stage2GrayBar5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Stage2GrayBar5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Stage2GrayBar5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Stage2GrayBar5.Location = New System.Drawing.Point(328, 8)
		Me.Stage2GrayBar5.Name = "s2GrayL5"
		Me.Stage2GrayBar5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Stage2GrayBar5.Size = New System.Drawing.Size(9, 128)
		Me.Stage2GrayBar5.TabIndex = 35
		Me.Stage2GrayBar5.TabStop = False
		'
		'Stage2GrayBar3
		'
		Me.Stage2GrayBar3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Stage2GrayBar3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Stage2GrayBar3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Stage2GrayBar3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Stage2GrayBar3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Stage2GrayBar3.Location = New System.Drawing.Point(312, 8)
		Me.Stage2GrayBar3.Name = "s2GrayL3"
		Me.Stage2GrayBar3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Stage2GrayBar3.Size = New System.Drawing.Size(9, 128)
		Me.Stage2GrayBar3.TabIndex = 34
		Me.Stage2GrayBar3.TabStop = False
		'
		'Stage2GrayBar2
		'
		Me.Stage2GrayBar2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.Stage2GrayBar2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Stage2GrayBar2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Stage2GrayBar2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Stage2GrayBar2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Stage2GrayBar2.Location = New System.Drawing.Point(304, 8)
		Me.Stage2GrayBar2.Name = "s2GrayL2"
		Me.Stage2GrayBar2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Stage2GrayBar2.Size = New System.Drawing.Size(9, 128)
		Me.Stage2GrayBar2.TabIndex = 33
		Me.Stage2GrayBar2.TabStop = False
		'
		'Stage2GrayBar6
		'
		Me.Stage2GrayBar6.BackColor = System.Drawing.Color.Black
		Me.Stage2GrayBar6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Stage2GrayBar6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Stage2GrayBar6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Stage2GrayBar6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Stage2GrayBar6.Location = New System.Drawing.Point(336, 8)
		Me.Stage2GrayBar6.Name = "s2GrayL6"
		Me.Stage2GrayBar6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Stage2GrayBar6.Size = New System.Drawing.Size(9, 128)
		Me.Stage2GrayBar6.TabIndex = 32
		Me.Stage2GrayBar6.TabStop = False
		'
		'Stage2GrayBar1
		'
		Me.Stage2GrayBar1.BackColor = System.Drawing.SystemColors.Window
		Me.Stage2GrayBar1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Stage2GrayBar1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Stage2GrayBar1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Stage2GrayBar1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Stage2GrayBar1.Location = New System.Drawing.Point(296, 8)
		Me.Stage2GrayBar1.Name = "s2GrayL1"
		Me.Stage2GrayBar1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Stage2GrayBar1.Size = New System.Drawing.Size(9, 128)
		Me.Stage2GrayBar1.TabIndex = 31
		Me.Stage2GrayBar1.TabStop = False
		'
		'Stage1ColorBar1
		'
		Me.Stage1ColorBar1.BackColor = System.Drawing.Color.Red
		Me.Stage1ColorBar1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Stage1ColorBar1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Stage1ColorBar1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Stage1ColorBar1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Stage1ColorBar1.Location = New System.Drawing.Point(128, 8)
		Me.Stage1ColorBar1.Name = "s1ColorL1"
		Me.Stage1ColorBar1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Stage1ColorBar1.Size = New System.Drawing.Size(9, 128)
		Me.Stage1ColorBar1.TabIndex = 30
		Me.Stage1ColorBar1.TabStop = False
		'
		'Stage1ColorBar2
		'
		Me.Stage1ColorBar2.BackColor = System.Drawing.Color.Yellow
		Me.Stage1ColorBar2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Stage1ColorBar2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Stage1ColorBar2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Stage1ColorBar2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Stage1ColorBar2.Location = New System.Drawing.Point(136, 8)
		Me.Stage1ColorBar2.Name = "s1ColorL2"
		Me.Stage1ColorBar2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Stage1ColorBar2.Size = New System.Drawing.Size(9, 128)
		Me.Stage1ColorBar2.TabIndex = 29
		Me.Stage1ColorBar2.TabStop = False
		'
		'Stage1ColorBar3
		'
		Me.Stage1ColorBar3.BackColor = System.Drawing.Color.Green
		Me.Stage1ColorBar3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Stage1ColorBar3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Stage1ColorBar3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Stage1ColorBar3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Stage1ColorBar3.Location = New System.Drawing.Point(144, 8)
		Me.Stage1ColorBar3.Name = "s1ColorL3"
		Me.Stage1ColorBar3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Stage1ColorBar3.Size = New System.Drawing.Size(9, 128)
		Me.Stage1ColorBar3.TabIndex = 28
		Me.Stage1ColorBar3.TabStop = False
		'
		'Stage1ColorBar4
		'
		Me.Stage1ColorBar4.BackColor = System.Drawing.Color.Cyan
		Me.Stage1ColorBar4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Stage1ColorBar4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Stage1ColorBar4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Stage1ColorBar4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Stage1ColorBar4.Location = New System.Drawing.Point(152, 8)
		Me.Stage1ColorBar4.Name = "s1ColorL4"
		Me.Stage1ColorBar4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Stage1ColorBar4.Size = New System.Drawing.Size(9, 128)
		Me.Stage1ColorBar4.TabIndex = 27
		Me.Stage1ColorBar4.TabStop = False
		'
		'Stage1ColorBar5
		'
		Me.Stage1ColorBar5.BackColor = System.Drawing.Color.Blue
		Me.Stage1ColorBar5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Stage1ColorBar5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Stage1ColorBar5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Stage1ColorBar5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Stage1ColorBar5.Location = New System.Drawing.Point(160, 8)
		Me.Stage1ColorBar5.Name = "s1ColorL5"
		Me.Stage1ColorBar5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Stage1ColorBar5.Size = New System.Drawing.Size(9, 128)
		Me.Stage1ColorBar5.TabIndex = 26
		Me.Stage1ColorBar5.TabStop = False
		'
		'Stage1ColorBar6
		'
		Me.Stage1ColorBar6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.Stage1ColorBar6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Stage1ColorBar6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Stage1ColorBar6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Stage1ColorBar6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Stage1ColorBar6.Location = New System.Drawing.Point(168, 8)
		Me.Stage1ColorBar6.Name = "s1ColorL6"
		Me.Stage1ColorBar6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Stage1ColorBar6.Size = New System.Drawing.Size(9, 128)
		Me.Stage1ColorBar6.TabIndex = 25
		Me.Stage1ColorBar6.TabStop = False
		'
		'Stage1GrayBar4
		'
		Me.Stage1GrayBar4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.Stage1GrayBar4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Stage1GrayBar4.Cursor = System.Windows.Forms.Cursors.Default
		Me.Stage1GrayBar4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Stage1GrayBar4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Stage1GrayBar4.Location = New System.Drawing.Point(200, 8)
		Me.Stage1GrayBar4.Name = "s1GrayL4"
		Me.Stage1GrayBar4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Stage1GrayBar4.Size = New System.Drawing.Size(9, 128)
		Me.Stage1GrayBar4.TabIndex = 24
		Me.Stage1GrayBar4.TabStop = False
		'
		'Stage1GrayBar5
		'
		Me.Stage1GrayBar5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.Stage1GrayBar5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Stage1GrayBar5.Cursor = System.Windows.Forms.Cursors.Default
		Me.Stage1GrayBar5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Stage1GrayBar5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Stage1GrayBar5.Location = New System.Drawing.Point(208, 8)
		Me.Stage1GrayBar5.Name = "s1GrayL5"
		Me.Stage1GrayBar5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Stage1GrayBar5.Size = New System.Drawing.Size(9, 128)
		Me.Stage1GrayBar5.TabIndex = 23
		Me.Stage1GrayBar5.TabStop = False
		'
		'Stage1GrayBar3
		'
		Me.Stage1GrayBar3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.Stage1GrayBar3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Stage1GrayBar3.Cursor = System.Windows.Forms.Cursors.Default
		Me.Stage1GrayBar3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Stage1GrayBar3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Stage1GrayBar3.Location = New System.Drawing.Point(192, 8)
		Me.Stage1GrayBar3.Name = "s1GrayL3"
		Me.Stage1GrayBar3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Stage1GrayBar3.Size = New System.Drawing.Size(9, 128)
		Me.Stage1GrayBar3.TabIndex = 22
		Me.Stage1GrayBar3.TabStop = False
		'
		'Stage1GrayBar2
		'
		Me.Stage1GrayBar2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.Stage1GrayBar2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Stage1GrayBar2.Cursor = System.Windows.Forms.Cursors.Default
		Me.Stage1GrayBar2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Stage1GrayBar2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Stage1GrayBar2.Location = New System.Drawing.Point(184, 8)
		Me.Stage1GrayBar2.Name = "s1GrayL2"
		Me.Stage1GrayBar2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Stage1GrayBar2.Size = New System.Drawing.Size(9, 128)
		Me.Stage1GrayBar2.TabIndex = 21
		Me.Stage1GrayBar2.TabStop = False
		'
		'Stage1GrayBar6
		'
		Me.Stage1GrayBar6.BackColor = System.Drawing.Color.Black
		Me.Stage1GrayBar6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Stage1GrayBar6.Cursor = System.Windows.Forms.Cursors.Default
		Me.Stage1GrayBar6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Stage1GrayBar6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Stage1GrayBar6.Location = New System.Drawing.Point(216, 8)
		Me.Stage1GrayBar6.Name = "s1GrayL6"
		Me.Stage1GrayBar6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Stage1GrayBar6.Size = New System.Drawing.Size(9, 128)
		Me.Stage1GrayBar6.TabIndex = 20
		Me.Stage1GrayBar6.TabStop = False
		'
		'Stage1GrayBar1
		'
		Me.Stage1GrayBar1.BackColor = System.Drawing.SystemColors.Window
		Me.Stage1GrayBar1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.Stage1GrayBar1.Cursor = System.Windows.Forms.Cursors.Default
		Me.Stage1GrayBar1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Stage1GrayBar1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.Stage1GrayBar1.Location = New System.Drawing.Point(176, 8)
		Me.Stage1GrayBar1.Name = "s1GrayL1"
		Me.Stage1GrayBar1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.Stage1GrayBar1.Size = New System.Drawing.Size(9, 128)
		Me.Stage1GrayBar1.TabIndex = 19
		Me.Stage1GrayBar1.TabStop = False
		'
		'GrayBar1
		'
		Me.GrayBar1.BackColor = System.Drawing.SystemColors.Window
		Me.GrayBar1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.GrayBar1.Cursor = System.Windows.Forms.Cursors.Default
		Me.GrayBar1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GrayBar1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GrayBar1.Location = New System.Drawing.Point(56, 8)
		Me.GrayBar1.Name = "sGrayL1"
		Me.GrayBar1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GrayBar1.Size = New System.Drawing.Size(9, 128)
		Me.GrayBar1.TabIndex = 11
		Me.GrayBar1.TabStop = False
		'
		'GrayBar6
		'
		Me.GrayBar6.BackColor = System.Drawing.Color.Black
		Me.GrayBar6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.GrayBar6.Cursor = System.Windows.Forms.Cursors.Default
		Me.GrayBar6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GrayBar6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GrayBar6.Location = New System.Drawing.Point(96, 8)
		Me.GrayBar6.Name = "sGrayL6"
		Me.GrayBar6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GrayBar6.Size = New System.Drawing.Size(9, 128)
		Me.GrayBar6.TabIndex = 10
		Me.GrayBar6.TabStop = False
		'
		'GrayBar2
		'
		Me.GrayBar2.BackColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
		Me.GrayBar2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.GrayBar2.Cursor = System.Windows.Forms.Cursors.Default
		Me.GrayBar2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GrayBar2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GrayBar2.Location = New System.Drawing.Point(64, 8)
		Me.GrayBar2.Name = "sGrayL2"
		Me.GrayBar2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GrayBar2.Size = New System.Drawing.Size(9, 128)
		Me.GrayBar2.TabIndex = 9
		Me.GrayBar2.TabStop = False
		'
		'GrayBar3
		'
		Me.GrayBar3.BackColor = System.Drawing.Color.FromArgb(CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer), CType(CType(192, Byte), Integer))
		Me.GrayBar3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.GrayBar3.Cursor = System.Windows.Forms.Cursors.Default
		Me.GrayBar3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GrayBar3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GrayBar3.Location = New System.Drawing.Point(72, 8)
		Me.GrayBar3.Name = "sGrayL3"
		Me.GrayBar3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GrayBar3.Size = New System.Drawing.Size(9, 128)
		Me.GrayBar3.TabIndex = 8
		Me.GrayBar3.TabStop = False
		'
		'GrayBar5
		'
		Me.GrayBar5.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.GrayBar5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.GrayBar5.Cursor = System.Windows.Forms.Cursors.Default
		Me.GrayBar5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GrayBar5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GrayBar5.Location = New System.Drawing.Point(88, 8)
		Me.GrayBar5.Name = "sGrayL5"
		Me.GrayBar5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GrayBar5.Size = New System.Drawing.Size(9, 128)
		Me.GrayBar5.TabIndex = 7
		Me.GrayBar5.TabStop = False
		'
		'GrayBar4
		'
		Me.GrayBar4.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.GrayBar4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.GrayBar4.Cursor = System.Windows.Forms.Cursors.Default
		Me.GrayBar4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GrayBar4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.GrayBar4.Location = New System.Drawing.Point(80, 8)
		Me.GrayBar4.Name = "sGrayL4"
		Me.GrayBar4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GrayBar4.Size = New System.Drawing.Size(9, 128)
		Me.GrayBar4.TabIndex = 6
		Me.GrayBar4.TabStop = False
		'
		'ColorBar6
		'
		Me.ColorBar6.BackColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(255, Byte), Integer))
		Me.ColorBar6.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ColorBar6.Cursor = System.Windows.Forms.Cursors.Default
		Me.ColorBar6.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ColorBar6.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ColorBar6.Location = New System.Drawing.Point(48, 8)
		Me.ColorBar6.Name = "sColorL6"
		Me.ColorBar6.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ColorBar6.Size = New System.Drawing.Size(9, 128)
		Me.ColorBar6.TabIndex = 5
		Me.ColorBar6.TabStop = False
		'
		'ColorBar5
		'
		Me.ColorBar5.BackColor = System.Drawing.Color.Blue
		Me.ColorBar5.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ColorBar5.Cursor = System.Windows.Forms.Cursors.Default
		Me.ColorBar5.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ColorBar5.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ColorBar5.Location = New System.Drawing.Point(40, 8)
		Me.ColorBar5.Name = "sColorL5"
		Me.ColorBar5.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ColorBar5.Size = New System.Drawing.Size(9, 128)
		Me.ColorBar5.TabIndex = 4
		Me.ColorBar5.TabStop = False
		'
		'ColorBar4
		'
		Me.ColorBar4.BackColor = System.Drawing.Color.Cyan
		Me.ColorBar4.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ColorBar4.Cursor = System.Windows.Forms.Cursors.Default
		Me.ColorBar4.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ColorBar4.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ColorBar4.Location = New System.Drawing.Point(32, 8)
		Me.ColorBar4.Name = "sColorL4"
		Me.ColorBar4.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ColorBar4.Size = New System.Drawing.Size(9, 128)
		Me.ColorBar4.TabIndex = 3
		Me.ColorBar4.TabStop = False
		'
		'ColorBar3
		'
		Me.ColorBar3.BackColor = System.Drawing.Color.Green
		Me.ColorBar3.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ColorBar3.Cursor = System.Windows.Forms.Cursors.Default
		Me.ColorBar3.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ColorBar3.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ColorBar3.Location = New System.Drawing.Point(24, 8)
		Me.ColorBar3.Name = "sColorL3"
		Me.ColorBar3.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ColorBar3.Size = New System.Drawing.Size(9, 128)
		Me.ColorBar3.TabIndex = 2
		Me.ColorBar3.TabStop = False
		'
		'ColorBar2
		'
		Me.ColorBar2.BackColor = System.Drawing.Color.Yellow
		Me.ColorBar2.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ColorBar2.Cursor = System.Windows.Forms.Cursors.Default
		Me.ColorBar2.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ColorBar2.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ColorBar2.Location = New System.Drawing.Point(16, 8)
		Me.ColorBar2.Name = "sColorL2"
		Me.ColorBar2.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ColorBar2.Size = New System.Drawing.Size(9, 128)
		Me.ColorBar2.TabIndex = 1
		Me.ColorBar2.TabStop = False
		'
		'ColorBar1
		'
		Me.ColorBar1.BackColor = System.Drawing.Color.Red
		Me.ColorBar1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
		Me.ColorBar1.Cursor = System.Windows.Forms.Cursors.Default
		Me.ColorBar1.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ColorBar1.ForeColor = System.Drawing.SystemColors.WindowText
		Me.ColorBar1.Location = New System.Drawing.Point(7, 8)
		Me.ColorBar1.Name = "sColorL1"
		Me.ColorBar1.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ColorBar1.Size = New System.Drawing.Size(10, 128)
		Me.ColorBar1.TabIndex = 0
		Me.ColorBar1.TabStop = False
		'
		'ShadowsCaption
		'
		Me.ShadowsCaption.BackColor = System.Drawing.SystemColors.Control
		Me.ShadowsCaption.Cursor = System.Windows.Forms.Cursors.Default
		Me.ShadowsCaption.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ShadowsCaption.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ShadowsCaption.Location = New System.Drawing.Point(243, 192)
		Me.ShadowsCaption.Name = "Label8"
		Me.ShadowsCaption.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShadowsCaption.Size = New System.Drawing.Size(46, 17)
		Me.ShadowsCaption.TabIndex = 54
		Me.ShadowsCaption.Text = "Percent"
		'
		'ShadowsValue
		'
		Me.ShadowsValue.BackColor = System.Drawing.SystemColors.Control
		Me.ShadowsValue.Cursor = System.Windows.Forms.Cursors.Default
		Me.ShadowsValue.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ShadowsValue.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ShadowsValue.Location = New System.Drawing.Point(304, 192)
		Me.ShadowsValue.Name = "lblShadows"
		Me.ShadowsValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShadowsValue.Size = New System.Drawing.Size(41, 17)
		Me.ShadowsValue.TabIndex = 53
		Me.ShadowsValue.Text = "Percent"
		'
		'HeatValue
		'
		Me.HeatValue.BackColor = System.Drawing.SystemColors.Control
		Me.HeatValue.Cursor = System.Windows.Forms.Cursors.Default
		Me.HeatValue.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.HeatValue.ForeColor = System.Drawing.SystemColors.ControlText
		Me.HeatValue.Location = New System.Drawing.Point(304, 144)
		Me.HeatValue.Name = "lblHeat"
		Me.HeatValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HeatValue.Size = New System.Drawing.Size(41, 17)
		Me.HeatValue.TabIndex = 52
		Me.HeatValue.Text = "Heat"
		'
		'HeatCaption
		'
		Me.HeatCaption.BackColor = System.Drawing.SystemColors.Control
		Me.HeatCaption.Cursor = System.Windows.Forms.Cursors.Default
		Me.HeatCaption.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.HeatCaption.ForeColor = System.Drawing.SystemColors.ControlText
		Me.HeatCaption.Location = New System.Drawing.Point(243, 144)
		Me.HeatCaption.Name = "Label11"
		Me.HeatCaption.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HeatCaption.Size = New System.Drawing.Size(46, 17)
		Me.HeatCaption.TabIndex = 51
		Me.HeatCaption.Text = "Heat"
		'
		'ExplosionsValue
		'
		Me.ExplosionsValue.BackColor = System.Drawing.SystemColors.Control
		Me.ExplosionsValue.Cursor = System.Windows.Forms.Cursors.Default
		Me.ExplosionsValue.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ExplosionsValue.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ExplosionsValue.Location = New System.Drawing.Point(304, 208)
		Me.ExplosionsValue.Name = "lblExplosions"
		Me.ExplosionsValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ExplosionsValue.Size = New System.Drawing.Size(57, 17)
		Me.ExplosionsValue.TabIndex = 50
		Me.ExplosionsValue.Text = "Explosions"
		'
		'ExplosionsCaption
		'
		Me.ExplosionsCaption.BackColor = System.Drawing.SystemColors.Control
		Me.ExplosionsCaption.Cursor = System.Windows.Forms.Cursors.Default
		Me.ExplosionsCaption.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ExplosionsCaption.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ExplosionsCaption.Location = New System.Drawing.Point(243, 208)
		Me.ExplosionsCaption.Name = "Label9"
		Me.ExplosionsCaption.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ExplosionsCaption.Size = New System.Drawing.Size(54, 17)
		Me.ExplosionsCaption.TabIndex = 49
		Me.ExplosionsCaption.Text = "Aggression"
		'
		'ElectricityValue
		'
		Me.ElectricityValue.BackColor = System.Drawing.SystemColors.Control
		Me.ElectricityValue.Cursor = System.Windows.Forms.Cursors.Default
		Me.ElectricityValue.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ElectricityValue.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ElectricityValue.Location = New System.Drawing.Point(304, 224)
		Me.ElectricityValue.Name = "lblElectricity"
		Me.ElectricityValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ElectricityValue.Size = New System.Drawing.Size(49, 17)
		Me.ElectricityValue.TabIndex = 48
		Me.ElectricityValue.Text = "Electricity"
		'
		'ElectricityCaption
		'
		Me.ElectricityCaption.BackColor = System.Drawing.SystemColors.Control
		Me.ElectricityCaption.Cursor = System.Windows.Forms.Cursors.Default
		Me.ElectricityCaption.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ElectricityCaption.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ElectricityCaption.Location = New System.Drawing.Point(243, 224)
		Me.ElectricityCaption.Name = "Label7"
		Me.ElectricityCaption.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ElectricityCaption.Size = New System.Drawing.Size(54, 17)
		Me.ElectricityCaption.TabIndex = 47
		Me.ElectricityCaption.Text = "Electricity"
		'
		'FireValue
		'
		Me.FireValue.BackColor = System.Drawing.SystemColors.Control
		Me.FireValue.Cursor = System.Windows.Forms.Cursors.Default
		Me.FireValue.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FireValue.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FireValue.Location = New System.Drawing.Point(304, 176)
		Me.FireValue.Name = "lblFire"
		Me.FireValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FireValue.Size = New System.Drawing.Size(41, 17)
		Me.FireValue.TabIndex = 46
		Me.FireValue.Text = "Fire"
		'
		'FireCaption
		'
		Me.FireCaption.BackColor = System.Drawing.SystemColors.Control
		Me.FireCaption.Cursor = System.Windows.Forms.Cursors.Default
		Me.FireCaption.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.FireCaption.ForeColor = System.Drawing.SystemColors.ControlText
		Me.FireCaption.Location = New System.Drawing.Point(243, 176)
		Me.FireCaption.Name = "Label5"
		Me.FireCaption.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.FireCaption.Size = New System.Drawing.Size(46, 17)
		Me.FireCaption.TabIndex = 45
		Me.FireCaption.Text = "Fire"
		'
		'SmokeValue
		'
		Me.SmokeValue.BackColor = System.Drawing.SystemColors.Control
		Me.SmokeValue.Cursor = System.Windows.Forms.Cursors.Default
		Me.SmokeValue.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SmokeValue.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SmokeValue.Location = New System.Drawing.Point(304, 160)
		Me.SmokeValue.Name = "lblSmoke"
		Me.SmokeValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SmokeValue.Size = New System.Drawing.Size(41, 17)
		Me.SmokeValue.TabIndex = 44
		Me.SmokeValue.Text = "Smoke"
		'
		'SmokeCaption
		'
		Me.SmokeCaption.BackColor = System.Drawing.SystemColors.Control
		Me.SmokeCaption.Cursor = System.Windows.Forms.Cursors.Default
		Me.SmokeCaption.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.SmokeCaption.ForeColor = System.Drawing.SystemColors.ControlText
		Me.SmokeCaption.Location = New System.Drawing.Point(243, 160)
		Me.SmokeCaption.Name = "Label4"
		Me.SmokeCaption.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.SmokeCaption.Size = New System.Drawing.Size(46, 17)
		Me.SmokeCaption.TabIndex = 43
		Me.SmokeCaption.Text = "Smoke"
		'
		'ColorCaption
		'
		Me.ColorCaption.BackColor = System.Drawing.SystemColors.Control
		Me.ColorCaption.Cursor = System.Windows.Forms.Cursors.Default
		Me.ColorCaption.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ColorCaption.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ColorCaption.Location = New System.Drawing.Point(8, 152)
		Me.ColorCaption.Name = "Label3"
		Me.ColorCaption.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ColorCaption.Size = New System.Drawing.Size(39, 17)
		Me.ColorCaption.TabIndex = 18
		Me.ColorCaption.Text = "Levels 6"
		'
		'WhitesCaption
		'
		Me.WhitesCaption.BackColor = System.Drawing.SystemColors.Control
		Me.WhitesCaption.Cursor = System.Windows.Forms.Cursors.Default
		Me.WhitesCaption.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WhitesCaption.ForeColor = System.Drawing.SystemColors.ControlText
		Me.WhitesCaption.Location = New System.Drawing.Point(8, 168)
		Me.WhitesCaption.Name = "Label2"
		Me.WhitesCaption.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WhitesCaption.Size = New System.Drawing.Size(39, 17)
		Me.WhitesCaption.TabIndex = 17
		Me.WhitesCaption.Text = "Levels 4"
		'
		'TotalCaption
		'
		Me.TotalCaption.BackColor = System.Drawing.SystemColors.Control
		Me.TotalCaption.Cursor = System.Windows.Forms.Cursors.Default
		Me.TotalCaption.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TotalCaption.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TotalCaption.Location = New System.Drawing.Point(8, 184)
		Me.TotalCaption.Name = "Label1"
		Me.TotalCaption.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TotalCaption.Size = New System.Drawing.Size(39, 17)
		Me.TotalCaption.TabIndex = 16
		Me.TotalCaption.Text = "Colors 6"
		'
		'TotalValue
		'
		Me.TotalValue.BackColor = System.Drawing.SystemColors.Control
		Me.TotalValue.Cursor = System.Windows.Forms.Cursors.Default
		Me.TotalValue.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.TotalValue.ForeColor = System.Drawing.SystemColors.ControlText
		Me.TotalValue.Location = New System.Drawing.Point(63, 184)
		Me.TotalValue.Name = "lblTotalIntensity"
		Me.TotalValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.TotalValue.Size = New System.Drawing.Size(81, 17)
		Me.TotalValue.TabIndex = 15
		Me.TotalValue.Text = "Total Intensity "
		'
		'WhitesValue
		'
		Me.WhitesValue.BackColor = System.Drawing.SystemColors.Control
		Me.WhitesValue.Cursor = System.Windows.Forms.Cursors.Default
		Me.WhitesValue.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.WhitesValue.ForeColor = System.Drawing.SystemColors.ControlText
		Me.WhitesValue.Location = New System.Drawing.Point(63, 168)
		Me.WhitesValue.Name = "lblWhitesIntensity"
		Me.WhitesValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.WhitesValue.Size = New System.Drawing.Size(81, 17)
		Me.WhitesValue.TabIndex = 14
		Me.WhitesValue.Text = "Bw Intensity "
		'
		'ColorValue
		'
		Me.ColorValue.BackColor = System.Drawing.SystemColors.Control
		Me.ColorValue.Cursor = System.Windows.Forms.Cursors.Default
		Me.ColorValue.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ColorValue.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ColorValue.Location = New System.Drawing.Point(63, 152)
		Me.ColorValue.Name = "lblColorIntensity"
		Me.ColorValue.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ColorValue.Size = New System.Drawing.Size(89, 17)
		Me.ColorValue.TabIndex = 13
		Me.ColorValue.Text = "Color Intensity "
		'
		'IntensityForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.SystemColors.Control
		Me.ClientSize = New System.Drawing.Size(363, 251)
		Me.Controls.Add(Me.ToggleButton)
		Me.Controls.Add(Me.Stage2ColorBar1)
		Me.Controls.Add(Me.Stage2ColorBar2)
		Me.Controls.Add(Me.Stage2ColorBar3)
		Me.Controls.Add(Me.Stage2ColorBar4)
		Me.Controls.Add(Me.Stage2ColorBar5)
		Me.Controls.Add(Me.Stage2ColorBar6)
		Me.Controls.Add(Me.Stage2GrayBar4)
		Me.Controls.Add(Me.Stage2GrayBar5)
		Me.Controls.Add(Me.Stage2GrayBar3)
		Me.Controls.Add(Me.Stage2GrayBar2)
		Me.Controls.Add(Me.Stage2GrayBar6)
		Me.Controls.Add(Me.Stage2GrayBar1)
		Me.Controls.Add(Me.Stage1ColorBar1)
		Me.Controls.Add(Me.Stage1ColorBar2)
		Me.Controls.Add(Me.Stage1ColorBar3)
		Me.Controls.Add(Me.Stage1ColorBar4)
		Me.Controls.Add(Me.Stage1ColorBar5)
		Me.Controls.Add(Me.Stage1ColorBar6)
		Me.Controls.Add(Me.Stage1GrayBar4)
		Me.Controls.Add(Me.Stage1GrayBar5)
		Me.Controls.Add(Me.Stage1GrayBar3)
		Me.Controls.Add(Me.Stage1GrayBar2)
		Me.Controls.Add(Me.Stage1GrayBar6)
		Me.Controls.Add(Me.Stage1GrayBar1)
		Me.Controls.Add(Me.GrayBar1)
		Me.Controls.Add(Me.GrayBar6)
		Me.Controls.Add(Me.GrayBar2)
		Me.Controls.Add(Me.GrayBar3)
		Me.Controls.Add(Me.GrayBar5)
		Me.Controls.Add(Me.GrayBar4)
		Me.Controls.Add(Me.ColorBar6)
		Me.Controls.Add(Me.ColorBar5)
		Me.Controls.Add(Me.ColorBar4)
		Me.Controls.Add(Me.ColorBar3)
		Me.Controls.Add(Me.ColorBar2)
		Me.Controls.Add(Me.ColorBar1)
		Me.Controls.Add(Me.ShadowsCaption)
		Me.Controls.Add(Me.ShadowsValue)
		Me.Controls.Add(Me.HeatValue)
		Me.Controls.Add(Me.HeatCaption)
		Me.Controls.Add(Me.ExplosionsValue)
		Me.Controls.Add(Me.ExplosionsCaption)
		Me.Controls.Add(Me.ElectricityValue)
		Me.Controls.Add(Me.ElectricityCaption)
		Me.Controls.Add(Me.FireValue)
		Me.Controls.Add(Me.FireCaption)
		Me.Controls.Add(Me.SmokeValue)
		Me.Controls.Add(Me.SmokeCaption)
		Me.Controls.Add(Me.ColorCaption)
		Me.Controls.Add(Me.WhitesCaption)
		Me.Controls.Add(Me.TotalCaption)
		Me.Controls.Add(Me.TotalValue)
		Me.Controls.Add(Me.WhitesValue)
		Me.Controls.Add(Me.ColorValue)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.Location = New System.Drawing.Point(4, 30)
		Me.Name = "AudioPlayer"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.StartPosition = System.Windows.Forms.FormStartPosition.Manual
		CType(Me.Stage2ColorBar1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Stage2ColorBar2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Stage2ColorBar3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Stage2ColorBar4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Stage2ColorBar5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Stage2ColorBar6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Stage2GrayBar4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Stage2GrayBar5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Stage2GrayBar3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Stage2GrayBar2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Stage2GrayBar6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Stage2GrayBar1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Stage1ColorBar1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Stage1ColorBar2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Stage1ColorBar3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Stage1ColorBar4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Stage1ColorBar5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Stage1ColorBar6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Stage1GrayBar4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Stage1GrayBar5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Stage1GrayBar3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Stage1GrayBar2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Stage1GrayBar6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.Stage1GrayBar1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GrayBar1, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GrayBar6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GrayBar2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GrayBar3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GrayBar5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.GrayBar4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ColorBar6, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ColorBar5, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ColorBar4, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ColorBar3, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ColorBar2, System.ComponentModel.ISupportInitialize).EndInit()
		CType(Me.ColorBar1, System.ComponentModel.ISupportInitialize).EndInit()
		Me.ResumeLayout(False)

	End Sub
#End Region 
End Class
