Option Strict Off
Option Explicit On
Public Class PrefForm

	Public Sub New()
		MyBase.New()
		
		'This call is required by the Windows Form Designer.
		InitializeComponent()
	End Sub
	
	''' <summary>
	''' Holds the view choice as a code: 0 all, 1 date range, 2 to 4 the three month buttons, 5 a
	''' number of days back from today.
	''' </summary>
	Dim m_nOption As Integer = 0
	Dim m_AcctFont As System.Drawing.Font
	Dim m_AcctColor As System.Drawing.Color
	Dim m_dateCompare As Date
	Dim m_dateBegin As Date
	Dim m_dateEnd As Date
	Dim m_userObj As clsUser
	Dim m_bSuccess As Boolean
	''' <summary>
	''' Stored as the opposite of chkStatusBC.Checked, both in init and in the checkbox handler.
	''' </summary>
	Dim m_bStatusBC As Boolean
	
	Public Property StatusBC() As Boolean
		Get
			StatusBC = m_bStatusBC
		End Get
		Set(ByVal Value As Boolean)
			m_bStatusBC = Value
		End Set
	End Property
	
	Public ReadOnly Property Successful() As Boolean
		Get
			Successful = m_bSuccess
		End Get
	End Property
	
	Public Property OptionValue() As Integer
		Get
			OptionValue = m_nOption
		End Get
		Set(ByVal Value As Integer)
			m_nOption = Value
		End Set
	End Property
	
	Public Property AcctFont() As System.Drawing.Font
		Get
			AcctFont = m_AcctFont
		End Get
		Set(ByVal Value As System.Drawing.Font)
			m_AcctFont = Value
		End Set
	End Property
	
	Public Property AcctColor() As System.Drawing.Color
		Get
			AcctColor = m_AcctColor
		End Get
		Set(ByVal Value As System.Drawing.Color)
			m_AcctColor = Value
		End Set
	End Property
	
	Public Property CompareDate() As Date
		Get
			CompareDate = m_dateCompare
		End Get
		Set(ByVal Value As Date)
			m_dateCompare = Value
		End Set
	End Property
	
	Public Property BeginDate() As Date
		Get
			BeginDate = m_dateBegin
		End Get
		Set(ByVal Value As Date)
			m_dateBegin = Value
		End Set
	End Property
	
	Public Property EndDate() As Date
		Get
			EndDate = m_dateEnd
		End Get
		Set(ByVal Value As Date)
			m_dateEnd = Value
		End Set
	End Property
	
	''' <summary>
	''' Copies font, colour and status flag from the user object, then ticks the radio button for
	''' nViewOption. Only case 1 loads the date pickers and only case 5 loads the day count. init
	''' never sets m_nOption, so it stays 0 until OptionValue is set or a button's Click handler
	''' runs.
	''' </summary>
	Public Sub init(ByVal userObj As clsUser, ByVal nViewOption As Integer)
		m_userObj = userObj
		m_AcctFont = userObj.AccountFont
		m_AcctColor = userObj.AccountColor
		m_bStatusBC = userObj.StatusBC
		' Inverted so the checkbox shows the opposite of m_bStatusBC.
		chkStatusBC.Checked = Not (m_bStatusBC)
		
		Select Case nViewOption
			Case 0
				optAll.Checked = True
            Case 1
                optRange.Checked = True
                dateBegin.Value = userObj.BeginDate
                dateEnd.Value = userObj.EndDate
			Case 2
				optMonth1.Checked = True
			Case 3
				optMonth2.Checked = True
			Case 4
				optMonth6.Checked = True
			Case 5
				optDays.Checked = True
				textDays.Text = CStr(userObj.NumDays)
		End Select
		
	End Sub
	
	''' <summary>
	''' Each option handler records its code and enables only the inputs that option uses: both date
	''' pickers for the range, the day box for days.
	''' </summary>
	Private Sub optAll_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optAll.Click
		m_nOption = 0
		dateBegin.Enabled = False
		dateEnd.Enabled = False
		textDays.Enabled = False
	End Sub
	
	Private Sub optDays_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optDays.Click
		m_nOption = 5
		dateBegin.Enabled = False
		dateEnd.Enabled = False
		textDays.Enabled = True
	End Sub
	
	Private Sub optMonth1_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optMonth1.Click
        m_nOption = 2
        dateBegin.Enabled = False
        dateEnd.Enabled = False
        textDays.Enabled = False
	End Sub
	
	Private Sub optMonth2_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optMonth2.Click
		m_nOption = 3
		dateBegin.Enabled = False
		dateEnd.Enabled = False
		textDays.Enabled = False
	End Sub
	
	Private Sub optMonth6_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optMonth6.Click
		m_nOption = 4
		dateBegin.Enabled = False
		dateEnd.Enabled = False
		textDays.Enabled = False
	End Sub

    Private Sub optRange_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles optRange.Click
		m_nOption = 1
		dateBegin.Enabled = True
		dateEnd.Enabled = True
		textDays.Enabled = False
	End Sub
	
	''' <summary>
	''' Resets the option to 0 and reports failure, so the caller can ignore the other properties.
	''' </summary>
	Private Sub buttCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles buttCancel.Click
		m_nOption = 0
		m_bSuccess = False
		Me.Close()
	End Sub
	
	''' <summary>
	''' On any validation error the sub exits with m_bSuccess False and the form still open, so the
	''' user can correct the input.
	''' </summary>
	Private Sub buttAccept_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles buttAccept.Click
		m_bSuccess = False

		' The date check only applies to the range option, so stale picker values don't block
		' other choices.
		If dateEnd.Value < dateBegin.Value And m_nOption = 1 Then
			MsgBox("Invalid date range. Please make sure the begin date is less than the end date.", MsgBoxStyle.Exclamation, "Invalid Dates")
			Exit Sub
		End If
		If m_nOption = 1 Then
			m_dateBegin = dateBegin.Value
			m_dateEnd = dateEnd.Value
		End If
		
		' The IsNumeric test must come before the next check, whose CInt would throw on
		' non-numeric text; AndAlso skips CInt for other options.
		If m_nOption = 5 And Not (IsNumeric(textDays.Text)) Then
			MsgBox("Please specify a numeric value for the number of days to display.", MsgBoxStyle.Exclamation, "Invalid Input")
			Exit Sub
		End If
		If m_nOption = 5 AndAlso CInt(textDays.Text) < 0 Then
			MsgBox("Please specify a positive value for the number of days to display.", MsgBoxStyle.Exclamation, "Invalid Input")
			Exit Sub
		End If
		If m_nOption = 5 Then
			' Subtracts the days and then round-trips through a short date string to drop the
			' time. For example, "1.5" gives today minus 36 hours, which is noon two days back,
			' and that becomes midnight two days back.
			m_dateCompare = CDate(Date.Today.Subtract(TimeSpan.FromDays(CDbl(textDays.Text))).ToShortDateString())
		End If
		m_bSuccess = True
		Me.Close()
	End Sub
	
	''' <summary>
	''' Font and colour are copied back whatever button closes the dialog, since its result is not
	''' checked.
	''' </summary>
	Private Sub buttFont_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles buttFont.Click
		fontDia.Font = m_AcctFont
		fontDia.Color = m_AcctColor
		fontDia.ShowDialog()
		m_AcctFont = fontDia.Font
		m_AcctColor = fontDia.Color
	End Sub
	
	Private Sub chkStatusBC_CheckedChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles chkStatusBC.CheckedChanged
		m_bStatusBC = Not (chkStatusBC.Checked)
	End Sub
End Class
