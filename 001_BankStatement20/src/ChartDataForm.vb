Option Strict Off
Option Explicit On
''' <summary>
''' Step two of the chart wizard: which transactions to chart and how to total them. clsChart
''' reads the choices, WizardDirection and where the form was left once ShowDialog returns.
''' </summary>
Public Class ChartDataForm
	
	Public Sub New()
		MyBase.New()
		
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	
	'local variable(s) to hold property value(s)
	Private m_eDirection As Globals.WizDirection
	Private m_nLeft As Integer
	Private m_nTop As Integer
	
	''' <summary>
	''' 0 all transactions, 1 only those from FromDate to ToDate.
	''' </summary>
	Public ReadOnly Property DisplayOption() As Short
		Get
			If optRange.Checked Then
				DisplayOption = 1
			Else
				DisplayOption = 0
			End If
		End Get
	End Property
	
	' Dates without the time of day, as the transaction dates are.
	Public ReadOnly Property FromDate() As Date
		Get
			FromDate = dateFrom.Value.Date
		End Get
	End Property
	
	Public ReadOnly Property ToDate() As Date
		Get
			ToDate = dateTo.Value.Date
		End Get
	End Property
	
	''' <summary>
	''' 0 by description, 1 credits and debits by month, 2 by transaction type.
	''' </summary>
	Public ReadOnly Property AnalysisOption() As Short
		Get
			If optCredDeb.Checked Then
				AnalysisOption = 1
			ElseIf optType.Checked Then
				AnalysisOption = 2
			Else
				AnalysisOption = 0
			End If
		End Get
	End Property
	
	Public ReadOnly Property ShowDeposits() As Boolean
		Get
			ShowDeposits = chkDeposits.Checked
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
	
	Private Sub buttPrev_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles buttPrev.Click
		closeWizardForm(Globals.WizDirection.ePrev)
	End Sub
	
	Private Sub buttNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles buttNext.Click
		closeWizardForm(Globals.WizDirection.eNext)
	End Sub
	
	Private Sub buttCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles buttCancel.Click
		closeWizardForm(Globals.WizDirection.eCancel)
	End Sub
	
	Private Sub optRange_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optRange.CheckedChanged
		dateFrom.Enabled = optRange.Checked
		dateTo.Enabled = optRange.Checked
	End Sub
	
	Private Sub optCredDeb_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optCredDeb.CheckedChanged
		' The credit and debit chart always holds the deposits.
		chkDeposits.Enabled = Not optCredDeb.Checked
	End Sub
	
	Private Sub ChartDataForm_VisibleChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.VisibleChanged
		' Each showing starts as Cancel, so closing the window from its title bar ends the wizard.
		If Me.Visible Then m_eDirection = Globals.WizDirection.eCancel
	End Sub
End Class
