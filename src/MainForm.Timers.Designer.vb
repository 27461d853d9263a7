Partial Class MainForm
	Inherits System.Windows.Forms.Form
	Public WithEvents frame5 As System.Windows.Forms.GroupBox
	Public WithEvents chkNoColorInfo As System.Windows.Forms.CheckBox
	Public WithEvents f2bScrollBar As System.Windows.Forms.HScrollBar
	Public WithEvents lblRefresh As System.Windows.Forms.TextBox
	Public WithEvents refreshScrollBar As System.Windows.Forms.HScrollBar
	Public WithEvents scrollSmoothing As System.Windows.Forms.HScrollBar
	Public WithEvents f2bLabel As System.Windows.Forms.Label
	Public WithEvents lblRR As System.Windows.Forms.Label
	Public WithEvents lblSmoothing As System.Windows.Forms.Label
	Public WithEvents frame4 As System.Windows.Forms.GroupBox
	Public WithEvents manualPicture1 As System.Windows.Forms.PictureBox
	Public WithEvents manualPicture2 As System.Windows.Forms.PictureBox
	Public WithEvents manualPicture4 As System.Windows.Forms.PictureBox
	Public WithEvents manualPicture3 As System.Windows.Forms.PictureBox
	Public WithEvents frmManualControls As System.Windows.Forms.GroupBox
	Public WithEvents frame1 As System.Windows.Forms.GroupBox
	Public WithEvents closeButton As System.Windows.Forms.Button
	Public WithEvents rgbWaveTimer As System.Windows.Forms.Timer
	Public WithEvents heartbeatTimer As System.Windows.Forms.Timer
	Public WithEvents oneMinuteTimer As System.Windows.Forms.Timer
	Public WithEvents lhwTimer As System.Windows.Forms.Timer
	Public WithEvents autoModeTimer As System.Windows.Forms.Timer
	Public WithEvents ddTimer As System.Windows.Forms.Timer
	Public WithEvents mrgbTimer As System.Windows.Forms.Timer
	Public WithEvents lblVersion As System.Windows.Forms.Label
End Class
