<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Friend NotInheritable Class ProductSelectionForm
	Inherits System.Windows.Forms.Form

	'Form overrides dispose to clean up the component list.
	<System.Diagnostics.DebuggerNonUserCode()>
	Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
		If Disposing Then
			If Not components Is Nothing Then
				components.Dispose()
			End If
		End If
		MyBase.Dispose(Disposing)
	End Sub
	'Required by the Windows Form Designer
	Private components As System.ComponentModel.IContainer
	Public HelpTips As System.Windows.Forms.ToolTip
    Public WithEvents DocsImage As System.Windows.Forms.PictureBox
    Public WithEvents DmxAllImage As System.Windows.Forms.PictureBox
    Public WithEvents DmxProImage As System.Windows.Forms.PictureBox
    Public WithEvents BasicImage As System.Windows.Forms.PictureBox
    Public WithEvents DiyOemImage As System.Windows.Forms.PictureBox
    Public WithEvents DemoImage As System.Windows.Forms.PictureBox
    Public WithEvents PowerOffImage As System.Windows.Forms.PictureBox
    Public WithEvents PowerOnImage As System.Windows.Forms.PictureBox
    Public WithEvents SpectrumImage As System.Windows.Forms.PictureBox
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ProductSelectionForm))
        Me.HelpTips = New System.Windows.Forms.ToolTip(components)
        Me.DocsImage = New System.Windows.Forms.PictureBox
        Me.DmxAllImage = New System.Windows.Forms.PictureBox
        Me.DmxProImage = New System.Windows.Forms.PictureBox
        Me.BasicImage = New System.Windows.Forms.PictureBox
        Me.DiyOemImage = New System.Windows.Forms.PictureBox
        Me.DemoImage = New System.Windows.Forms.PictureBox
        Me.PowerOffImage = New System.Windows.Forms.PictureBox
        Me.PowerOnImage = New System.Windows.Forms.PictureBox
        Me.SpectrumImage = New System.Windows.Forms.PictureBox
        Me.DemoPreview = New System.Windows.Forms.PictureBox
        CType(Me.DocsImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DmxAllImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DmxProImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.BasicImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DiyOemImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DemoImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PowerOffImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PowerOnImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.SpectrumImage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DemoPreview, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DocsImage
        '
        Me.DocsImage.Cursor = System.Windows.Forms.Cursors.Default
        Me.DocsImage.Image = CType(resources.GetObject("resource"), System.Drawing.Image)
        Me.DocsImage.Location = New System.Drawing.Point(64, 160)
        Me.DocsImage.Name = "imgDocs"
        Me.DocsImage.Size = New System.Drawing.Size(17, 17)
        Me.DocsImage.TabIndex = 0
        Me.DocsImage.TabStop = False
        '
        'DmxAllImage
        '
        Me.DmxAllImage.Cursor = System.Windows.Forms.Cursors.Default
        Me.DmxAllImage.Image = CType(resources.GetObject("resource1"), System.Drawing.Image)
        Me.DmxAllImage.Location = New System.Drawing.Point(560, 8)
        Me.DmxAllImage.Name = "imgDMX4ALL"
        Me.DmxAllImage.Size = New System.Drawing.Size(115, 115)
        Me.DmxAllImage.TabIndex = 1
        Me.DmxAllImage.TabStop = False
        '
        'DmxProImage
        '
        Me.DmxProImage.Cursor = System.Windows.Forms.Cursors.Default
        Me.DmxProImage.Image = CType(resources.GetObject("resource2"), System.Drawing.Image)
        Me.DmxProImage.Location = New System.Drawing.Point(304, 8)
        Me.DmxProImage.Name = "imgDMXPRO"
        Me.DmxProImage.Size = New System.Drawing.Size(115, 115)
        Me.DmxProImage.TabIndex = 2
        Me.DmxProImage.TabStop = False
        '
        'BasicImage
        '
        Me.BasicImage.Cursor = System.Windows.Forms.Cursors.Default
        Me.BasicImage.Image = CType(resources.GetObject("resource3"), System.Drawing.Image)
        Me.BasicImage.Location = New System.Drawing.Point(432, 8)
        Me.BasicImage.Name = "imgBasic"
        Me.BasicImage.Size = New System.Drawing.Size(115, 115)
        Me.BasicImage.TabIndex = 3
        Me.BasicImage.TabStop = False
        '
        'DiyOemImage
        '
        Me.DiyOemImage.Cursor = System.Windows.Forms.Cursors.Default
        Me.DiyOemImage.Image = CType(resources.GetObject("resource4"), System.Drawing.Image)
        Me.DiyOemImage.Location = New System.Drawing.Point(176, 8)
        Me.DiyOemImage.Name = "imgDIYOEM"
        Me.DiyOemImage.Size = New System.Drawing.Size(115, 115)
        Me.DiyOemImage.TabIndex = 4
        Me.DiyOemImage.TabStop = False
        '
        'DemoImage
        '
        Me.DemoImage.Cursor = System.Windows.Forms.Cursors.Default
        Me.DemoImage.Image = CType(resources.GetObject("resource5"), System.Drawing.Image)
        Me.DemoImage.Location = New System.Drawing.Point(48, 8)
        Me.DemoImage.Name = "imgDemo"
        Me.DemoImage.Size = New System.Drawing.Size(115, 115)
        Me.DemoImage.TabIndex = 5
        Me.DemoImage.TabStop = False
        '
        'PowerOffImage
        '
        Me.PowerOffImage.Cursor = System.Windows.Forms.Cursors.Default
        Me.PowerOffImage.Image = CType(resources.GetObject("resource6"), System.Drawing.Image)
        Me.PowerOffImage.Location = New System.Drawing.Point(88, 184)
        Me.PowerOffImage.Name = "imgPowerOFF"
        Me.PowerOffImage.Size = New System.Drawing.Size(17, 17)
        Me.PowerOffImage.TabIndex = 6
        Me.PowerOffImage.TabStop = False
        '
        'PowerOnImage
        '
        Me.PowerOnImage.Cursor = System.Windows.Forms.Cursors.Default
        Me.PowerOnImage.Image = CType(resources.GetObject("resource7"), System.Drawing.Image)
        Me.PowerOnImage.Location = New System.Drawing.Point(88, 160)
        Me.PowerOnImage.Name = "imgPowerON"
        Me.PowerOnImage.Size = New System.Drawing.Size(17, 17)
        Me.PowerOnImage.TabIndex = 7
        Me.PowerOnImage.TabStop = False
        '
        'SpectrumImage
        '
        Me.SpectrumImage.Cursor = System.Windows.Forms.Cursors.Default
        Me.SpectrumImage.Image = CType(resources.GetObject("resource8"), System.Drawing.Image)
        Me.SpectrumImage.Location = New System.Drawing.Point(16, 8)
        Me.SpectrumImage.Name = "imgSpectrum"
        Me.SpectrumImage.Size = New System.Drawing.Size(18, 65)
        Me.SpectrumImage.TabIndex = 8
        Me.SpectrumImage.TabStop = False
        '
        'DemoPreview
        '
        Me.DemoPreview.Cursor = System.Windows.Forms.Cursors.Default
        Me.DemoPreview.Image = CType(resources.GetObject("resource9"), System.Drawing.Image)
        Me.DemoPreview.Location = New System.Drawing.Point(690, 8)
        Me.DemoPreview.Name = "pctDemo"
        Me.DemoPreview.Size = New System.Drawing.Size(115, 115)
        Me.DemoPreview.TabIndex = 9
        Me.DemoPreview.TabStop = False
        '
        'ProductSelectionForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 14.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.SystemColors.Control
        Me.ClientSize = New System.Drawing.Size(851, 252)
        Me.Controls.Add(Me.DemoPreview)
        Me.Controls.Add(Me.DocsImage)
        Me.Controls.Add(Me.DmxAllImage)
        Me.Controls.Add(Me.DmxProImage)
        Me.Controls.Add(Me.BasicImage)
        Me.Controls.Add(Me.DiyOemImage)
        Me.Controls.Add(Me.DemoImage)
        Me.Controls.Add(Me.PowerOffImage)
        Me.Controls.Add(Me.PowerOnImage)
        Me.Controls.Add(Me.SpectrumImage)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.Font = New System.Drawing.Font("Arial", 8.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Location = New System.Drawing.Point(4, 23)
        Me.Name = "Form1"
        Me.RightToLeft = System.Windows.Forms.RightToLeft.No
        Me.ShowInTaskbar = False
        CType(Me.DocsImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DmxAllImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DmxProImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.BasicImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DiyOemImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DemoImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PowerOffImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PowerOnImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.SpectrumImage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DemoPreview, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Public WithEvents DemoPreview As System.Windows.Forms.PictureBox
End Class
