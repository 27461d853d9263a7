<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LauncherForm
#Region "Windows Form Designer generated code "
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
	Public HintToolTip As System.Windows.Forms.ToolTip
	Public WithEvents ModeFourRadio As System.Windows.Forms.RadioButton
	Public WithEvents ModeThreeRadio As System.Windows.Forms.RadioButton
	Public WithEvents PreviewPicture As System.Windows.Forms.PictureBox
	Public WithEvents ModeZeroRadio As System.Windows.Forms.RadioButton
	Public WithEvents ModeOneAltRadio As System.Windows.Forms.RadioButton
	Public WithEvents ModeTwoRadio As System.Windows.Forms.RadioButton
	Public WithEvents ModeOneRadio As System.Windows.Forms.RadioButton
	Public WithEvents ExitLabel As System.Windows.Forms.Label
	Public WithEvents QuickGuideLabel As System.Windows.Forms.Label
	Public WithEvents ContactSupportLabel As System.Windows.Forms.Label
	Public WithEvents PreviewPanel As System.Windows.Forms.Panel
	Public WithEvents GoLabel As System.Windows.Forms.Label
	Public WithEvents CloseLabel As System.Windows.Forms.Label
	Public WithEvents HeaderLabel As System.Windows.Forms.Label
	'NOTE: The following procedure is required by the Windows Form Designer
	'It can be modified using the Windows Form Designer.
	'Do not modify it using the code editor.
	<System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
		Me.components = New System.ComponentModel.Container
		Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LauncherForm))
		Me.HintToolTip = New System.Windows.Forms.ToolTip(components)
		Me.ModeFourRadio = New System.Windows.Forms.RadioButton
		Me.ModeThreeRadio = New System.Windows.Forms.RadioButton
		Me.PreviewPicture = New System.Windows.Forms.PictureBox
		Me.ModeZeroRadio = New System.Windows.Forms.RadioButton
		Me.ModeOneAltRadio = New System.Windows.Forms.RadioButton
		Me.ModeTwoRadio = New System.Windows.Forms.RadioButton
		Me.ModeOneRadio = New System.Windows.Forms.RadioButton
		Me.PreviewPanel = New System.Windows.Forms.Panel
		Me.ExitLabel = New System.Windows.Forms.Label
		Me.QuickGuideLabel = New System.Windows.Forms.Label
		Me.ContactSupportLabel = New System.Windows.Forms.Label
		Me.GoLabel = New System.Windows.Forms.Label
		Me.CloseLabel = New System.Windows.Forms.Label
		Me.HeaderLabel = New System.Windows.Forms.Label
		CType(Me.PreviewPicture, System.ComponentModel.ISupportInitialize).BeginInit()
		Me.PreviewPanel.SuspendLayout()
		Me.SuspendLayout()
		'
		'ModeFourRadio
		'
		Me.ModeFourRadio.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.ModeFourRadio.Cursor = System.Windows.Forms.Cursors.Default
		Me.ModeFourRadio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ModeFourRadio.ForeColor = System.Drawing.Color.White
		Me.ModeFourRadio.Location = New System.Drawing.Point(175, 135)
		Me.ModeFourRadio.Name = "Option6"
		Me.ModeFourRadio.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ModeFourRadio.Size = New System.Drawing.Size(153, 18)
		Me.ModeFourRadio.TabIndex = 4
		Me.ModeFourRadio.Text = "Option6"
		Me.ModeFourRadio.UseVisualStyleBackColor = False
		'
		'ModeThreeRadio
		'
		Me.ModeThreeRadio.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.ModeThreeRadio.Cursor = System.Windows.Forms.Cursors.Default
		Me.ModeThreeRadio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ModeThreeRadio.ForeColor = System.Drawing.Color.White
		Me.ModeThreeRadio.Location = New System.Drawing.Point(176, 107)
		Me.ModeThreeRadio.Name = "Option4"
		Me.ModeThreeRadio.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ModeThreeRadio.Size = New System.Drawing.Size(153, 18)
		Me.ModeThreeRadio.TabIndex = 3
		Me.ModeThreeRadio.Text = "Option4"
		Me.ModeThreeRadio.UseVisualStyleBackColor = False
		'
		'PreviewPicture
		'
		Me.PreviewPicture.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.PreviewPicture.Cursor = System.Windows.Forms.Cursors.Default
		Me.PreviewPicture.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PreviewPicture.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PreviewPicture.Location = New System.Drawing.Point(175, 190)
		Me.PreviewPicture.Name = "pic2"
		Me.PreviewPicture.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PreviewPicture.Size = New System.Drawing.Size(115, 115)
		Me.PreviewPicture.TabIndex = 7
		Me.PreviewPicture.TabStop = False
		Me.PreviewPicture.Tag = "Help"
		'
		'ModeZeroRadio
		'
		Me.ModeZeroRadio.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.ModeZeroRadio.Checked = True
		Me.ModeZeroRadio.Cursor = System.Windows.Forms.Cursors.Default
		Me.ModeZeroRadio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ModeZeroRadio.ForeColor = System.Drawing.Color.White
		Me.ModeZeroRadio.Location = New System.Drawing.Point(176, 163)
		Me.ModeZeroRadio.Name = "Option5"
		Me.ModeZeroRadio.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ModeZeroRadio.Size = New System.Drawing.Size(153, 18)
		Me.ModeZeroRadio.TabIndex = 5
		Me.ModeZeroRadio.TabStop = True
		Me.ModeZeroRadio.Text = "Option5"
		Me.ModeZeroRadio.UseVisualStyleBackColor = False
		'
		'ModeOneAltRadio
		'
		Me.ModeOneAltRadio.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.ModeOneAltRadio.Cursor = System.Windows.Forms.Cursors.Default
		Me.ModeOneAltRadio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ModeOneAltRadio.ForeColor = System.Drawing.Color.White
		Me.ModeOneAltRadio.Location = New System.Drawing.Point(176, 51)
		Me.ModeOneAltRadio.Name = "Option2"
		Me.ModeOneAltRadio.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ModeOneAltRadio.Size = New System.Drawing.Size(153, 18)
		Me.ModeOneAltRadio.TabIndex = 1
		Me.ModeOneAltRadio.Text = "Option2"
		Me.ModeOneAltRadio.UseVisualStyleBackColor = False
		'
		'ModeTwoRadio
		'
		Me.ModeTwoRadio.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.ModeTwoRadio.Cursor = System.Windows.Forms.Cursors.Default
		Me.ModeTwoRadio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ModeTwoRadio.ForeColor = System.Drawing.Color.White
		Me.ModeTwoRadio.Location = New System.Drawing.Point(176, 79)
		Me.ModeTwoRadio.Name = "Option3"
		Me.ModeTwoRadio.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ModeTwoRadio.Size = New System.Drawing.Size(153, 18)
		Me.ModeTwoRadio.TabIndex = 2
		Me.ModeTwoRadio.Text = "Option3"
		Me.ModeTwoRadio.UseVisualStyleBackColor = False
		'
		'ModeOneRadio
		'
		Me.ModeOneRadio.BackColor = System.Drawing.Color.FromArgb(CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(128, Byte), Integer))
		Me.ModeOneRadio.Cursor = System.Windows.Forms.Cursors.Default
		Me.ModeOneRadio.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ModeOneRadio.ForeColor = System.Drawing.Color.White
		Me.ModeOneRadio.Location = New System.Drawing.Point(176, 20)
		Me.ModeOneRadio.Name = "Option1"
		Me.ModeOneRadio.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ModeOneRadio.Size = New System.Drawing.Size(153, 21)
		Me.ModeOneRadio.TabIndex = 0
		Me.ModeOneRadio.Text = "Option1"
		Me.ModeOneRadio.UseVisualStyleBackColor = False
		'
		'PreviewPanel
		'
		Me.PreviewPanel.BackColor = System.Drawing.SystemColors.Control
		Me.PreviewPanel.BackgroundImage = CType(resources.GetObject("pic1.BackgroundImage"), System.Drawing.Image)
		Me.PreviewPanel.Controls.Add(Me.ExitLabel)
		Me.PreviewPanel.Controls.Add(Me.QuickGuideLabel)
		Me.PreviewPanel.Controls.Add(Me.ContactSupportLabel)
		Me.PreviewPanel.Cursor = System.Windows.Forms.Cursors.Default
		Me.PreviewPanel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.PreviewPanel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.PreviewPanel.Location = New System.Drawing.Point(0, 0)
		Me.PreviewPanel.Name = "pic1"
		Me.PreviewPanel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.PreviewPanel.Size = New System.Drawing.Size(161, 325)
		Me.PreviewPanel.TabIndex = 11
		Me.PreviewPanel.TabStop = True
		'
		'ExitLabel
		'
		Me.ExitLabel.BackColor = System.Drawing.Color.Transparent
		Me.ExitLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ExitLabel.ForeColor = System.Drawing.Color.Black
		Me.ExitLabel.Location = New System.Drawing.Point(8, 296)
		Me.ExitLabel.Name = "lblExitAppl"
		Me.ExitLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ExitLabel.Size = New System.Drawing.Size(145, 17)
		Me.ExitLabel.TabIndex = 10
		Me.ExitLabel.Text = "U Can Exit Application"
		'
		'QuickGuideLabel
		'
		Me.QuickGuideLabel.BackColor = System.Drawing.Color.Transparent
		Me.QuickGuideLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.QuickGuideLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.QuickGuideLabel.Location = New System.Drawing.Point(8, 264)
		Me.QuickGuideLabel.Name = "lblQuickGuide"
		Me.QuickGuideLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.QuickGuideLabel.Size = New System.Drawing.Size(65, 17)
		Me.QuickGuideLabel.TabIndex = 8
		Me.QuickGuideLabel.Text = "Quick Guide"
		'
		'ContactSupportLabel
		'
		Me.ContactSupportLabel.BackColor = System.Drawing.Color.Transparent
		Me.ContactSupportLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ContactSupportLabel.ForeColor = System.Drawing.SystemColors.ControlText
		Me.ContactSupportLabel.Location = New System.Drawing.Point(8, 280)
		Me.ContactSupportLabel.Name = "lblContactSupport"
		Me.ContactSupportLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ContactSupportLabel.Size = New System.Drawing.Size(81, 17)
		Me.ContactSupportLabel.TabIndex = 9
		Me.ContactSupportLabel.Text = "Contact Support"
		'
		'GoLabel
		'
		Me.GoLabel.BackColor = System.Drawing.Color.Maroon
		Me.GoLabel.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
		Me.GoLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.GoLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.GoLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.GoLabel.Location = New System.Drawing.Point(296, 190)
		Me.GoLabel.Name = "lblGO"
		Me.GoLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.GoLabel.Size = New System.Drawing.Size(32, 115)
		Me.GoLabel.TabIndex = 7
		Me.GoLabel.Text = "A     R     F"
		Me.GoLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'CloseLabel
		'
		Me.CloseLabel.BackColor = System.Drawing.Color.Black
		Me.CloseLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.CloseLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.CloseLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.CloseLabel.Location = New System.Drawing.Point(317, 0)
		Me.CloseLabel.Name = "lblClose"
		Me.CloseLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.CloseLabel.Size = New System.Drawing.Size(11, 17)
		Me.CloseLabel.TabIndex = 1
		Me.CloseLabel.Text = "X"
		'
		'HeaderLabel
		'
		Me.HeaderLabel.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.HeaderLabel.Cursor = System.Windows.Forms.Cursors.Default
		Me.HeaderLabel.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.HeaderLabel.ForeColor = System.Drawing.Color.FromArgb(CType(CType(255, Byte), Integer), CType(CType(128, Byte), Integer), CType(CType(0, Byte), Integer))
		Me.HeaderLabel.Location = New System.Drawing.Point(175, 2)
		Me.HeaderLabel.Name = "lblHeader"
		Me.HeaderLabel.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.HeaderLabel.Size = New System.Drawing.Size(90, 15)
		Me.HeaderLabel.TabIndex = 0
		Me.HeaderLabel.Text = "OPTIONDIRECT"
		Me.HeaderLabel.TextAlign = System.Drawing.ContentAlignment.TopCenter
		'
		'LauncherForm
		'
		Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
		Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
		Me.BackColor = System.Drawing.Color.FromArgb(CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer), CType(CType(64, Byte), Integer))
		Me.ClientSize = New System.Drawing.Size(336, 315)
		Me.Controls.Add(Me.ModeFourRadio)
		Me.Controls.Add(Me.ModeThreeRadio)
		Me.Controls.Add(Me.PreviewPicture)
		Me.Controls.Add(Me.ModeZeroRadio)
		Me.Controls.Add(Me.ModeOneAltRadio)
		Me.Controls.Add(Me.ModeTwoRadio)
		Me.Controls.Add(Me.ModeOneRadio)
		Me.Controls.Add(Me.PreviewPanel)
		Me.Controls.Add(Me.GoLabel)
		Me.Controls.Add(Me.CloseLabel)
		Me.Controls.Add(Me.HeaderLabel)
		Me.Cursor = System.Windows.Forms.Cursors.Default
		Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 8!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
		Me.ForeColor = System.Drawing.Color.Black
		Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.None
		Me.Name = "frmOptionsMenu"
		Me.RightToLeft = System.Windows.Forms.RightToLeft.No
		Me.ShowInTaskbar = False
		Me.Text = "Form1"
		CType(Me.PreviewPicture, System.ComponentModel.ISupportInitialize).EndInit()
		Me.PreviewPanel.ResumeLayout(False)
		Me.ResumeLayout(False)
		IsLoading = False
	End Sub
#End Region 
End Class
