Option Strict Off
Option Explicit On
''' <summary>
''' What the three steps of the chart wizard share: clsChart reads WizardDirection and where the
''' form was left once ShowDialog returns.
''' </summary>
Public Class ChartWizardForm
	Inherits System.Windows.Forms.Form
	
	'local variable(s) to hold property value(s)
	Private m_eDirection As Globals.WizDirection
	Private m_nLeft As Integer
	Private m_nTop As Integer
	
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
	Protected Sub closeWizardForm(ByVal eDirection As Globals.WizDirection)
		m_eDirection = eDirection
		m_nLeft = Me.Left
		m_nTop = Me.Top
		' Ended by DialogResult rather than Hide: under Mono a dialog ended by Hide leaves the
		' other windows disabled.
		Me.DialogResult = System.Windows.Forms.DialogResult.OK
	End Sub
	
	Private Sub ChartWizardForm_VisibleChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.VisibleChanged
		' Each showing starts as Cancel, so closing the window from its title bar ends the wizard.
		If Me.Visible Then m_eDirection = Globals.WizDirection.eCancel
	End Sub
End Class
