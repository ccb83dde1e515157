Option Strict Off
Option Explicit On
''' <summary>
''' Step one of the chart wizard: the chart type. clsChart reads ChartType, WizardDirection and
''' where the form was left once ShowDialog returns.
''' </summary>
Public Class ChartTypeForm
	
	Public Sub New()
		MyBase.New()
		
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	
	'local variable(s) to hold property value(s)
	Private m_nChartType As Integer
	
	''' <summary>
	''' 0 2D bar, 1 3D bar, 2 2D line, 3 3D line.
	''' </summary>
	Public ReadOnly Property ChartType() As Integer
		Get
			ChartType = m_nChartType
		End Get
	End Property
	
	Private Sub buttNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles buttNext.Click
		If opt3DBar.Checked Then
			m_nChartType = 1
		ElseIf opt2DLine.Checked Then
			m_nChartType = 2
		ElseIf opt3DLine.Checked Then
			m_nChartType = 3
		Else
			m_nChartType = 0
		End If
		closeWizardForm(Globals.WizDirection.eNext)
	End Sub
	
	Private Sub buttCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles buttCancel.Click
		closeWizardForm(Globals.WizDirection.eCancel)
	End Sub
End Class
