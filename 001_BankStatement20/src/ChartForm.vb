Option Strict Off
Option Explicit On
''' <summary>
''' The MDI child window that shows a chart. clsChart.populateChart fills Chart, which fills the
''' window.
''' </summary>
Public Class ChartForm
	
	Public Sub New()
		MyBase.New()
		
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
End Class
