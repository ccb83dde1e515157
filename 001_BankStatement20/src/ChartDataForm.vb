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
End Class
