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
	Private m_eDirection As Globals.WizDirection
	Private m_nLeft As Integer
	Private m_nTop As Integer
	
	''' <summary>
	''' 0 2D bar, 1 3D bar, 2 2D line, 3 3D line.
	''' </summary>
	Public ReadOnly Property ChartType() As Integer
		Get
			ChartType = m_nChartType
		End Get
	End Property
	
	Public ReadOnly Property WizardDirection() As Globals.WizDirection
		Get
			WizardDirection = m_eDirection
		End Get
	End Property
	
	Public ReadOnly Property LeftLocation() As Integer
		Get
			LeftLocation = m_nLeft
		End Get
	End Property
	
	Public ReadOnly Property TopLocation() As Integer
		Get
			TopLocation = m_nTop
		End Get
	End Property
	
	'************************************************
	'   Sub:        closeWizardForm
	'   Purpose:    Keeps the direction and the
	'               location, then ends the dialog.
	'               The form is not disposed, so it
	'               can be shown again.
	'************************************************
	Private Sub closeWizardForm(ByVal eDirection As Globals.WizDirection)
		m_eDirection = eDirection
		m_nLeft = Me.Left
		m_nTop = Me.Top
		' Ended by DialogResult rather than Hide: under Mono a dialog ended by Hide leaves the
		' other windows disabled.
		Me.DialogResult = System.Windows.Forms.DialogResult.OK
	End Sub
	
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
	
	Private Sub ChartTypeForm_VisibleChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.VisibleChanged
		' Each showing starts as Cancel, so closing the window from its title bar ends the wizard.
		If Me.Visible Then m_eDirection = Globals.WizDirection.eCancel
	End Sub
End Class
