Option Strict Off
Option Explicit On
Partial Friend NotInheritable Class ProductSelectionForm
#Region "Windows Form Designer generated code "
	''' <summary>
	''' The picture boxes stay Nothing until InitializeComponent runs, so nothing may touch them
	''' earlier.
	''' </summary>
	Public Sub New()
		MyBase.New()
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
#End Region
End Class
