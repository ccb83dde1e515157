Option Strict Off
Option Explicit On
''' <summary>
''' Step three of the chart wizard, shown only for description analysis: the account's
''' descriptions, each checked to be charted. Those left unchecked on Next make NoShowList.
''' </summary>
Public Class ChartDescForm
	
	Public Sub New()
		MyBase.New()
		
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	
	'local variable(s) to hold property value(s)
	Private m_NoShowList As New LinkedList
	
	''' <summary>
	''' The descriptions the user left out of the chart, as of the last Next.
	''' </summary>
	Public ReadOnly Property NoShowList() As LinkedList
		Get
			NoShowList = m_NoShowList
		End Get
	End Property
	
	'************************************************
	'   Sub:        init
	'   Purpose:    Lists each description of the
	'               account's transactions once,
	'               all of them checked.
	'   Inputs:     frmAcct - the account form
	'************************************************
	Public Sub init(ByVal frmAcct As AccountForm)
		Dim nTemp As Integer
		Dim sDescription As String
		
		lstDesc.Items.Clear()
		With frmAcct.TransactionList
			' Transaction 0 is the beginning balance, which no chart counts.
			For nTemp = 1 To .size - 1
				sDescription = .getTransaction(nTemp).Description
				If Not lstDesc.Items.Contains(sDescription) Then lstDesc.Items.Add(sDescription, True)
			Next nTemp
		End With
	End Sub
	
	Private Sub buttPrev_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles buttPrev.Click
		closeWizardForm(Globals.WizDirection.ePrev)
	End Sub
	
	Private Sub buttNext_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles buttNext.Click
		Dim nTemp As Integer
		
		m_NoShowList = New LinkedList
		For nTemp = 0 To lstDesc.Items.Count - 1
			If Not lstDesc.GetItemChecked(nTemp) Then m_NoShowList.add(lstDesc.Items(nTemp))
		Next nTemp
		closeWizardForm(Globals.WizDirection.eNext)
	End Sub
	
	Private Sub buttCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles buttCancel.Click
		closeWizardForm(Globals.WizDirection.eCancel)
	End Sub
End Class
