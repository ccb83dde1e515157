Option Strict Off
Option Explicit On
''' <summary>
''' Runs the chart wizard, keeps the user's choices, and builds an MSChart window from a transaction
''' list.
''' </summary>
Public Class clsChart
	
	'local variable(s) to hold property value(s)
	Private m_MainFrm As MainForm 'local copy
	
	'Local forms
	Private m_ChartTypeFrm As ChartTypeForm
	Private m_ChartDataFrm As ChartDataForm
	Private m_ChartDescFrm As ChartDescForm
	
	'Private members to hold user selections
	Private m_nChartType As Short
	Private m_nDisplayOption As Short
	Private m_nAnalysisOption As Short
	Private m_bShowDeposits As Boolean
	
	''' <summary>
	''' MainFrm must be set before startWizard or populateChart. It supplies the active account
	''' form, the centring size and the MDI parent.
	''' </summary>
	Public Property MainFrm() As MainForm
		Get
			MainFrm = m_MainFrm
		End Get
		Set(ByVal Value As MainForm)
			m_MainFrm = Value
		End Set
	End Property
	
	
	'************************************************
	'   Function:   startWizard
	'   Purpose:    Starts chart wizard and sets class
	'               members according to user choices.
	'   Inputs:     None
	'   Outputs:    Function Returns True if successful
	'************************************************
	Public Function startWizard() As Boolean
		Dim nLeft As Short
		Dim nTop As Short
		
		'Set the default return value
		startWizard = False
		
		'Instantiate forms
		m_ChartTypeFrm = New ChartTypeForm
		' New forms are created on every run, so no choice carries over from an earlier wizard.
		' populateChart reads FromDate, ToDate and NoShowList from these instances, so a
		' successful startWizard must come first.
		m_ChartDataFrm = New ChartDataForm
		m_ChartDescFrm = New ChartDescForm
		
		'Initialize the chart description form
		Call m_ChartDescFrm.init(m_MainFrm.ActiveAccountForm)
		
		'Set screen position
		nTop = CShort(m_MainFrm.Height / 2 - m_ChartTypeFrm.Height / 2)
		' Centring is measured from the main form size and rounded by CShort, e.g. width 801 and
		' form 400 give 200.5, which rounds to 200.
		nLeft = CShort(m_MainFrm.Width / 2 - m_ChartTypeFrm.Width / 2)
		
' The wizard runs the type form, then the data form, then the description form only for
' description analysis. Prev steps back one form, and Cancel on any form leaves the function
' returning False.
TypeForm: 
		'Show the chart type form
		If showChartTypeForm(nLeft, nTop) Then
			
			'Get new forms dimensions
			nLeft = CShort(m_ChartTypeFrm.LeftLocation)
			' Each form opens where the user left the previous one.
			nTop = CShort(m_ChartTypeFrm.TopLocation)
DataForm: 
			' showChartDataForm returns True for both Next and Prev; only Cancel makes it False,
			' which skips straight to the end with False.
			If showChartDataForm(nLeft, nTop) Then                                              '<--------------
				'Get new forms dimensions
				nLeft = m_ChartDataFrm.LeftLocation
				nTop = m_ChartDataFrm.TopLocation
				
				'Loop back to last form if user chose previous button.
				If m_ChartDataFrm.WizardDirection = Globals.WizDirection.ePrev Then GoTo TypeForm
				
				'Show desc form only if user chose description analysis
				If m_ChartDataFrm.AnalysisOption = 0 And m_ChartDataFrm.WizardDirection = Globals.WizDirection.eNext Then
DescForm: 
					' This form is reached only for description analysis on Next.
					If showChartDescForm(nLeft, nTop) Then                                          '<-----------
						
						'Set new forms dimensions
						If m_ChartDescFrm.WizardDirection = Globals.WizDirection.ePrev Then
							nLeft = m_ChartDescFrm.LeftLocation
							nTop = m_ChartDescFrm.TopLocation
							' Going back reshows the same data form instance, so its earlier
							' entries are still there.
							GoTo DataForm
						End If
					Else
						' Cancel here returns False without saving any data form choices.
						GoTo FUNC_EXIT
					End If
				End If
				
				'Save user's selections for later use
				m_nDisplayOption = m_ChartDataFrm.DisplayOption
				' Display, analysis and deposit choices are stored only once the whole wizard
				' completes. The chart type is stored earlier, each time the type form is
				' accepted.
				m_nAnalysisOption = m_ChartDataFrm.AnalysisOption
				m_bShowDeposits = m_ChartDataFrm.ShowDeposits
				
				'Return True, user finished the wizard
				startWizard = True
			End If
			
		End If
		
FUNC_EXIT: 
	End Function
	
	'************************************************
	'   Function:   populateChart
	'   Purpose:    To populate and display chart form
	'   Inputs:     Reference to main transaction list
	'   Outputs:    None
	'************************************************
	Public Sub populateChart(ByVal mainList As TransactionList)
		
		Dim nTemp As Integer
		Dim j As Integer
		
		' nCnt counts the distinct keys stored so far and is the next free slot in the parallel
		' arrays.
		Dim nCnt As Integer
		
		Dim arrDescription As System.Array
		Dim arrCredits As System.Array
		Dim arrDebits As System.Array
		
		Dim dAmount As Double
		Dim cTrans As Transaction
		
		Dim sDescription As String
		
		Dim newChartForm As New ChartForm
		
		'Initalize arrays
		arrDescription = System.Array.CreateInstance(GetType(String), mainList.Size)
		' The arrays are sized to mainList.Size because each transaction adds at most one new key,
		' so nCnt can never run past the end.
		arrDebits = System.Array.CreateInstance(GetType(Double), mainList.Size)
		arrCredits = System.Array.CreateInstance(GetType(Double), mainList.Size)
		
		'MSChart Debits/Credits are independant
		'of one another.  In other words, a line on the graph
		'is just that a line independant of other points.  This
		'causes the points to seem as though they are "stacked"
		'(see ChartXY graph of debits and credits).  To fix this
		'apearence we need to "nullify" the array of debit (or credit).
		arrDebits.Initialize()
		' CreateInstance fills both Double arrays with 0, so a slot that only ever receives debits
		' still plots 0 for credits, and the reverse.
		arrCredits.Initialize()
		
		'Determine chart form type selected and populate form
		With newChartForm.Chart
			' Chart type values outside 0 to 3 leave the chart form's own default type.
			Select Case m_nChartType
				Case 0
					.chartType = MSChart20Lib.VtChChartType.VtChChartType2dBar
				Case 1
					.chartType = MSChart20Lib.VtChChartType.VtChChartType3dBar
				Case 2
					.chartType = MSChart20Lib.VtChChartType.VtChChartType2dLine
				Case 3
					.chartType = MSChart20Lib.VtChChartType.VtChChartType3dLine
			End Select
			
			'Populate the chart
			nCnt = 0
			
			'Set up array
			'Determine chart data type selected.
			Select Case m_nAnalysisOption
				
				'************************************************************
				' Description Based Chart
				'************************************************************
				
				Case 0
					'Loop through all transactions counting up the
					'total amount for each transcation
					Select Case m_nDisplayOption
						'Show all transactions
						Case 0
							For nTemp = 1 To mainList.Size - 1
								cTrans = mainList.getTransaction(nTemp)
								
								'Do not add deposits on to list if not selected a deposit analysis
								If (Not (cTrans.TransactionType = Globals.TransType.eDeposit And (Not m_bShowDeposits))) Then
									
									' Descriptions placed in NoShowList on the description form
									' are left out entirely. Deposits are kept only when
									' ShowDeposits was chosen.
									If Not m_ChartDescFrm.NoShowList.Contains(cTrans.Description) Then
										
										'Check to see if description analysis is already started
										'Then, add counter for this description.  If description
										'is not yet tallyed add it and set counter to added amount
										j = System.Array.IndexOf(arrDescription, cTrans.Description)
										' A key seen for the first time takes the next free slot
										' nCnt, and later matches add to that same slot. Slot
										' order is therefore the order of first appearance.
										If j = -1 Then
											'New description has appeared
											j = nCnt
											arrDescription.SetValue(cTrans.Description, nCnt)
											arrDebits.SetValue(cTrans.Amount, nCnt)
											nCnt = nCnt + 1
										Else
											'Description is already listed, update total amount
											dAmount = arrDebits.GetValue(j) + cTrans.Amount
											arrDebits.SetValue(dAmount, j)
										End If
									End If
								End If
							Next nTemp
							
							'Set up default form properties
							.TitleText = "Description Analysis"
							
							'Show only the transactions whose dates fall within the
							'from to dates specified by the user
						Case 1
							Dim fromDate As Date
							Dim toDate As Date
							
							fromDate = m_ChartDataFrm.FromDate
							toDate = m_ChartDataFrm.ToDate
							
							For nTemp = 1 To mainList.Size - 1
								cTrans = mainList.getTransaction(nTemp)
								
								'Do not add deposits on to list if not selected a deposit analysis
								If (Not (cTrans.TransactionType = Globals.TransType.eDeposit And (Not m_bShowDeposits))) Then
									
									If Not m_ChartDescFrm.NoShowList.Contains(cTrans.Description) Then
										With cTrans
											' Both ends of the range are inclusive.
											If (.TransactionDate >= fromDate) And (.TransactionDate <= toDate) Then
												
												'Check to see if description analysis is already started
												'Then, add counter for this description.  If description
												'is not yet tallyed add it and set counter to added amount
												j = System.Array.IndexOf(arrDescription, cTrans.Description)
												If j = -1 Then
													'New description has appeared
													j = nCnt
													arrDescription.SetValue(cTrans.Description, nCnt)
													arrDebits.SetValue(cTrans.Amount, nCnt)
													nCnt = nCnt + 1
												Else
													'Description is already listed, update total amount
													dAmount = arrDebits.GetValue(j) + cTrans.Amount
													arrDebits.SetValue(dAmount, j)
												End If
											End If
										End With
									End If
								End If
							Next nTemp
							
							'Set default form properties
							.TitleText = "Description Analysis From " & fromDate.ToShortDateString & " To " & toDate.ToShortDateString
					End Select
					
					'Copy the descriptions and amounts
					'into the chart data array (vData)
					Dim vData(nCnt - 1, 1) As Object
					' When nCnt is 0, vData is declared with upper bound -1, so it has no rows and
					' this loop does not run. The Length check below then exits before any chart
					' is shown.
					For nTemp = 0 To nCnt - 1
						vData.SetValue(arrDescription.GetValue(nTemp), nTemp, 0)
						vData.SetValue(arrDebits.GetValue(nTemp), nTemp, 1)
					Next 
					
					'If vData is an empty array let the user know
					If vData.Length < 1 Then
						MsgBox("No valid transactions meet analysis criteria.", MsgBoxStyle.Exclamation, "No Chart Data")
						Exit Sub
					End If
					
					'Sort the data with the largest amount first
					.ChartData = sortData(vData)
					
					'Set default axis properties
					'UPGRADE_WARNING: .Plot.Axis has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
					.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).AxisTitle.Text = "Descriptions"
					newChartForm.Text = "Description Analysis"
					
					'************************************************************
					' Debit/Credit Chart
					'************************************************************
					
				Case 1
					'Count up the number of credits, debits, and descriptions for
					'this type of transaction.  Assign credits, debits, and
					'descriptions to new arrays.
					Dim nCredits As Integer
					' This chart always includes deposits and ignores NoShowList. Deposits add to
					' the credits column and every other type adds to the debits column.
					Dim nDebits As Integer
					
					nCredits = 0
					nDebits = 0
					
					'Loop through transactions and count credits and debits
					Select Case m_nDisplayOption
						'Show all transactions
						Case 0
							For nTemp = 1 To mainList.Size - 1
								
								'Get a transaction
								cTrans = mainList.getTransaction(nTemp)
								
								'Build the month label of the transaction.  If the month
								'is already listed add the amount to its credit or debit
								'total, otherwise add the month and set its total.
								sDescription = monthToString(CShort(cTrans.TransactionDate.Month)) & " " & Mid(cTrans.TransactionDate.Year.ToString, 3)
								
								' The month key joins the short month name and the last two digits
								' of the year, e.g. March 2024 gives "Mar 24". The same month in
								' different years stays separate, and months are listed in order
								' of first appearance, not calendar order.
								j = System.Array.IndexOf(arrDescription, sDescription)
								If j = -1 Then
									'New description has appeared
									
									j = nCnt
									arrDescription.SetValue(sDescription, nCnt)
									If cTrans.TransactionType = Globals.TransType.eDeposit Then
										' A new month gets its first amount in one column only;
										' the other column keeps the 0 it was created with.
										arrCredits.SetValue(cTrans.Amount, j)
										nCredits = nCredits + 1
									Else
										arrDebits.SetValue(cTrans.Amount, j)
										nDebits = nDebits + 1
									End If
									nCnt = nCnt + 1
								Else
									'Description is already listed, update total amount
									If cTrans.TransactionType = Globals.TransType.eDeposit Then
										arrCredits.SetValue(arrCredits.GetValue(j) + cTrans.Amount, j)
									Else
										arrDebits.SetValue(arrDebits.GetValue(j) + cTrans.Amount, j)
									End If
								End If
							Next nTemp
							
							'Set default form properties
							.TitleText = "Credit / Debit Analysis"
							
							'Show only the transactions whose dates fall within the
							'from to dates specified by the user
						Case 1
							Dim fromDate As Date
							Dim toDate As Date
							
							fromDate = m_ChartDataFrm.FromDate
							toDate = m_ChartDataFrm.ToDate
							
							For nTemp = 1 To mainList.Size - 1
								cTrans = mainList.getTransaction(nTemp)
								With cTrans
									If (.TransactionDate >= fromDate) And (.TransactionDate <= toDate) Then
										'Build the month label of the transaction.  If the month
										'is already listed add the amount to its credit or debit
										'total, otherwise add the month and set its total.
										sDescription = monthToString(CShort(.TransactionDate.Month)) & " " & Mid(.TransactionDate.Year.ToString, 3)
										
										j = System.Array.IndexOf(arrDescription, sDescription)
										If j = -1 Then
											'New description has appeared
											
											j = nCnt
											arrDescription.SetValue(sDescription, nCnt)
											If cTrans.TransactionType = Globals.TransType.eDeposit Then
												arrCredits.SetValue(cTrans.Amount, j)
												nCredits = nCredits + 1
											Else
												arrDebits.SetValue(cTrans.Amount, j)
												nDebits = nDebits + 1
											End If
											nCnt = nCnt + 1
										Else
											'Description is already listed, update total amount
											If cTrans.TransactionType = Globals.TransType.eDeposit Then
												arrCredits.SetValue(arrCredits.GetValue(j) + cTrans.Amount, j)
											Else
												arrDebits.SetValue(arrDebits.GetValue(j) + cTrans.Amount, j)
											End If
										End If
									End If
								End With
							Next nTemp
							
							'Set default form properites
							.TitleText = "Credit / Debit Analysis From " & fromDate.ToShortDateString & " To " & toDate.ToShortDateString
					End Select
					
					'Prepare array of descriptions and
					'array of credits and debits and plot data
					Dim vData(nCnt, 2) As Object
					
					' Row 0 carries the series names and column 0 the month labels, so amounts
					' start at (1,1). For example, three months give a 4 x 3 array with the Jan
					' row at index 1.
					vData.SetValue("Credits", 0, 1)
					vData.SetValue("Debits", 0, 2)
					
					'Update parallel arrays
					For nTemp = 0 To nCnt - 1
						
						' Rows are shifted down by one to leave row 0 for the series names.
						vData.SetValue(arrDescription.GetValue(nTemp), nTemp + 1, 0)
						vData.SetValue(arrCredits.GetValue(nTemp), nTemp + 1, 1)
						vData.SetValue(arrDebits.GetValue(nTemp), nTemp + 1, 2)
					Next 
					
					'If there are no months let user know
					If nCnt < 1 Then
						' nCnt is tested here rather than vData.Length, because the header row
						' keeps vData non-empty even when no month was found.
						MsgBox("No valid transactions meet analysis criteria.", MsgBoxStyle.Exclamation, "No Chart Data")
						Exit Sub
					End If
					
					'Set the chart properties
					.ChartData = vData
					'UPGRADE_WARNING: .Plot.Axis has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
					.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).AxisTitle.Text = "Credits / Debits"
					'UPGRADE_WARNING: Location has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
					.Legend.Location.LocationType = MSChart20Lib.VtChLocationType.VtChLocationTypeBottom
					'UPGRADE_WARNING: Location has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
					.Legend.Location.Visible = True
					' Series 1 (credits) is filled green and series 2 (debits) red. Series 2
					' labels are set here, while series 1 labels are set after the Select for
					' every analysis.
					newChartForm.Text = "Credit / Debit Analysis"
					
					'Set default series properties
					'UPGRADE_WARNING: .Plot.SeriesCollection has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
					.Plot.SeriesCollection.Item(1).DataPoints(-1).Brush.FillColor.Set(0, 250, 0)
					'UPGRADE_WARNING: .Plot.SeriesCollection has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
					.Plot.SeriesCollection.Item(2).DataPoints(-1).Brush.FillColor.Set(250, 0, 0)
					'UPGRADE_WARNING: .Plot.SeriesCollection has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
					.Plot.SeriesCollection.Item(2).DataPoints(-1).DataPointLabel.LocationType = MSChart20Lib.VtChLabelLocationType.VtChLabelLocationTypeBase
					'UPGRADE_WARNING: .Plot.SeriesCollection has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
					.Plot.SeriesCollection.Item(2).DataPoints(-1).DataPointLabel.ValueFormat = "#,##0.00"
					'UPGRADE_WARNING: .Plot.SeriesCollection has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
					.Plot.SeriesCollection.Item(2).DataPoints(-1).DataPointLabel.VtFont.VtColor.Set(0, 0, 255)
					'UPGRADE_WARNING: .Plot.SeriesCollection has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
					.Plot.SeriesCollection.Item(2).DataPoints(-1).DataPointLabel.VtFont.Size = 12
					'UPGRADE_WARNING: .Plot.SeriesCollection has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
					.Plot.SeriesCollection.Item(2).DataPoints(-1).DataPointLabel.VtFont.Style = MSChart20Lib.VtFontStyle.VtFontStyleBold
					'UPGRADE_WARNING: .Plot.SeriesCollection has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
					.Plot.SeriesCollection.Item(2).DataPoints(-1).DataPointLabel.TextLayout.Orientation = MSChart20Lib.VtOrientation.VtOrientationUp
					
					'************************************************************
					' Transaction Analysis Chart
					'************************************************************
					
				Case 2
					
					'Loop through all transactions counting up the
					'total amount for each transcation
					
					'Loop through the transactions and count up types
					Select Case m_nDisplayOption
						'Show all transactions
						Case 0
							For nTemp = 1 To mainList.Size - 1
								cTrans = mainList.getTransaction(nTemp)
								
								'Do not add deposit on to list if we are not doing a deposit analysis
								If Not (cTrans.TransactionType = Globals.TransType.eDeposit And (Not m_bShowDeposits)) Then
									
									'If the type is already listed add the amount to its
									'total, otherwise add the type and set its total.
									Dim nTypeNum As Integer
									nTypeNum = System.Array.IndexOf(arrDescription, Globals.typeToString(cTrans.TransactionType))
									If nTypeNum = -1 Then
										'New description has appeared
										nTypeNum = nCnt
										arrDescription.SetValue(Globals.typeToString(cTrans.TransactionType), nCnt)
										' Type totals go into arrDebits whatever the type, since
										' this chart has a single series. Any types that
										' typeToString names alike are merged into one bar.
										arrDebits.SetValue(cTrans.Amount, nCnt)
										nCnt = nCnt + 1
									Else
										dAmount = arrDebits.GetValue(nTypeNum) + cTrans.Amount
										arrDebits.SetValue(dAmount, nTypeNum)
									End If
								End If
							Next nTemp
							
							'Set the chart properties
							.TitleText = "Transaction Type Analysis"
							
							'Show only the transactions whose dates fall within the
							'from to dates specified by the user
						Case 1
							Dim fromDate As Date
							Dim toDate As Date
							
							fromDate = m_ChartDataFrm.FromDate
							toDate = m_ChartDataFrm.ToDate
							
							For nTemp = 1 To mainList.Size - 1
								cTrans = mainList.getTransaction(nTemp)
								
								'Do not add deposit on to list if we are not doing a deposit analysis
								If Not (cTrans.TransactionType = Globals.TransType.eDeposit And (Not m_bShowDeposits)) Then
									
									If cTrans.TransactionDate >= fromDate And cTrans.TransactionDate <= toDate Then
										'If the type is already listed add the amount to its
										'total, otherwise add the type and set its total.
										Dim nTypeNum As Integer
										nTypeNum = System.Array.IndexOf(arrDescription, Globals.typeToString(cTrans.TransactionType))
										If nTypeNum = -1 Then
											'New description has appeared
											nTypeNum = nCnt
											arrDescription.SetValue(Globals.typeToString(cTrans.TransactionType), nCnt)
											arrDebits.SetValue(cTrans.Amount, nCnt)
											nCnt = nCnt + 1
										Else
											dAmount = arrDebits.GetValue(nTypeNum) + cTrans.Amount
											arrDebits.SetValue(dAmount, nTypeNum)
										End If
									End If
								End If
							Next nTemp
							
							'Set default form properties
							.TitleText = "Transaction Type Analysis From " & fromDate.ToShortDateString & " To " & toDate.ToShortDateString
					End Select
					
					'Copy the types and amounts
					'into the chart data array (vData)
					Dim vData(nCnt - 1, 1) As Object
					For nTemp = 0 To nCnt - 1
						vData.SetValue(arrDescription.GetValue(nTemp), nTemp, 0)
						vData.SetValue(arrDebits.GetValue(nTemp), nTemp, 1)
					Next 
					
					'If vData is an empty array let the user know
					If vData.Length < 1 Then
						MsgBox("No valid transactions meet analysis criteria.", MsgBoxStyle.Exclamation, "No Chart Data")
						Exit Sub
					End If
					' Unlike the description chart, type totals are not sorted and keep their
					' order of first appearance.
					.ChartData = vData
					
					'Update the chart object
					'UPGRADE_WARNING: .Plot.Axis has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
					.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).AxisTitle.Text = "Transaction Types"
					newChartForm.Text = "Transaction Type Analysis"
			End Select
			
			'Set default axis properties
			'UPGRADE_WARNING: .Plot.Axis has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
			.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY).AxisTitle.Text = "Amount ($)"
			
			'Text sizes
			'UPGRADE_WARNING: .Plot.Axis has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
			.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).AxisTitle.VtFont.Size = 18
			'UPGRADE_WARNING: .Plot.Axis has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
			.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY).AxisTitle.VtFont.Size = 18
			'UPGRADE_WARNING: .Plot.SeriesCollection has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
			.Plot.SeriesCollection.Item(1).DataPoints(-1).DataPointLabel.VtFont.Style = MSChart20Lib.VtFontStyle.VtFontStyleBold
			'UPGRADE_WARNING: .Plot.SeriesCollection has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
			.Plot.SeriesCollection.Item(1).DataPoints(-1).DataPointLabel.ValueFormat = "#,##0.00"
			'UPGRADE_WARNING: .Plot.SeriesCollection has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
			.Plot.SeriesCollection.Item(1).DataPoints(-1).DataPointLabel.LocationType = MSChart20Lib.VtChLabelLocationType.VtChLabelLocationTypeBase
			'UPGRADE_WARNING: .Plot.SeriesCollection has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
			.Plot.SeriesCollection.Item(1).DataPoints(-1).DataPointLabel.VtFont.VtColor.Set(0, 0, 255)
			'UPGRADE_WARNING: .Plot.SeriesCollection has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
			.Plot.SeriesCollection.Item(1).DataPoints(-1).DataPointLabel.VtFont.Size = 12
			'UPGRADE_WARNING: .Plot.SeriesCollection has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
			.Plot.SeriesCollection.Item(1).DataPoints(-1).DataPointLabel.TextLayout.Orientation = MSChart20Lib.VtOrientation.VtOrientationUp
			
			'Background
			'UPGRADE_WARNING: .Plot.Backdrop has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
			.Plot.Backdrop.Fill.Style = MSChart20Lib.VtFillStyle.VtFillStyleBrush
			'UPGRADE_WARNING: .Plot.Backdrop has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
			.Plot.Backdrop.Fill.Brush.FillColor.Set(255, 255, 255)
			
			'Label sizes
			.Title.VtFont.Size = 22
			' MSChart label collections are 1-based.
			For nTemp = 1 To .Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).Labels.Count
				'UPGRADE_WARNING: .Plot.Axis has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
				.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdX).Labels(nTemp).VtFont.Size = 16
			Next 
			
			For nTemp = 1 To .Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY).Labels.Count
				'UPGRADE_WARNING: .Plot.Axis has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
				.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY).Labels(nTemp).VtFont.Size = 16
				'UPGRADE_WARNING: .Plot.Axis has a new behavior. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="2EED02CB-5C0E-4DC1-AE94-4FAA3A30F51A"'
				.Plot.Axis(MSChart20Lib.VtChAxisId.VtChAxisIdY2).Labels(nTemp).VtFont.Size = 16
			Next 
		End With 'Chart
		
		'Set parent form
		newChartForm.MdiParent = m_MainFrm
		' The chart opens as an MDI child and this call returns without waiting for it to close.
		newChartForm.Show()
	End Sub
	
	'************************************************
	'   Function:   monthToString
	'   Purpose:    Convert a short (month digit)
	'               as a string (month name)
	'   Inputs:     nMonth - Numeric month (i.e. 1 = jan)
	'   Outputs:    Returns month as a string
	'               If month not correct returns null
	'************************************************
	Private Function monthToString(ByVal nMonth As Short) As String
		'UPGRADE_WARNING: Couldn't resolve default property of object monthToString. Click for more: 'ms-help://MS.VSCC.v90/dv_commoner/local/redirect.htm?keyword="6A50421D-15FE-4896-8A1B-2EC21E9037B2"'
		Select Case nMonth
			' A Date month is always 1 to 12, so callers here never get the Nothing returned for
			' other values.
			Case 1
				Return "Jan"
			Case 2
				Return "Feb"
			Case 3
				Return "Mar"
			Case 4
				Return "Apr"
			Case 5
				Return "May"
			Case 6
				Return "Jun"
			Case 7
				Return "Jul"
			Case 8
				Return "Aug"
			Case 9
				Return "Sep"
			Case 10
				Return "Oct"
			Case 11
				Return "Nov"
			Case 12
				Return "Dec"
		End Select
	End Function
	
	'************************************************
	'   Function:   sortData
	'   Purpose:    Sort the passed array
	'               in descending order of amount
	'   Inputs:     vArray - Array to be sorted
	'   Outputs:    Returns sorted array
	'************************************************
	Private Function sortData(ByVal arrData As System.Array) As System.Array
		
		Dim i As Integer
		Dim nNdx As Integer
		
		'The array contains strings for a first value i.e. (sData (0,0))
		'The second array values are amounts and can be treated as singles
		
		For nNdx = 1 To arrData.GetLength(0) - 1
			' This is an insertion sort on column 1, largest first. For example, amounts 5, 20, 10
			' end as 20, 10, 5, with row 0 included because this array has no header row.
			i = nNdx
			
DoAgain: 
			If i > 0 Then
				' A strict > leaves rows with equal amounts in their existing order. With Option
				' Strict Off, the Object cells are compared late-bound.
				If arrData(i, 1) > arrData(i - 1, 1) Then
					arrData = swap(arrData, i - 1, i)
					i = i - 1
				Else
					' Setting i to 0 ends the inner pass once the row has reached its place.
					i = 0
				End If
				GoTo DoAgain
			End If
		Next nNdx
		
		' System.Array is a reference type, so rows were swapped in the caller's array and the
		' same object is returned.
		Return arrData
	End Function
	
	'************************************************
	'   Function:   swap
	'   Purpose:    Swap values of two array rows
	'   Inputs:
	'         arrData - Array to be worked on
	'         nNdx1   - Array index of first row
	'         nNdx2   - Array index of second row
	'   Outputs:    Function returns reference to sorted array
	'************************************************
	Private Function swap(ByVal arrData As System.Array, ByVal nNdx1 As Integer, ByVal nNdx2 As Integer) As System.Array
		
		'Declarations
		Dim vSaveRow(1, 1) As Object
		
		'Push the row at nNdx1 onto the SafeSpace array
		vSaveRow(0, 0) = arrData(nNdx1, 0)
		' Only row 0 of vSaveRow is used as temporary storage.
		vSaveRow(0, 1) = arrData(nNdx1, 1)
		
		'Swap nNdx1 with nNdx2
		arrData(nNdx1, 0) = arrData(nNdx2, 0)
		arrData(nNdx1, 1) = arrData(nNdx2, 1)
		
		'Push the SaveSpace array row to nNdx2
		arrData(nNdx2, 0) = vSaveRow(0, 0)
		arrData(nNdx2, 1) = vSaveRow(0, 1)
		
		Return arrData
	End Function
	
	'************************************************
	'   Function:   showChartTypeForm
	'   Purpose:    Shows the chart fype form
	'   Inputs:     ChartTypeForm nLeft  - Left location
	'                             nTop   - Right location
	'   Outputs:    Function returns True is successfull
	'************************************************
	Private Function showChartTypeForm(ByVal nLeft As Short, ByVal nTop As Short) As Boolean
		'Setup default form properites
		m_ChartTypeFrm.Top = nTop
		m_ChartTypeFrm.Left = nLeft
		' ShowDialog blocks until the form closes. Any direction other than Cancel records the
		' chart type, so going back and forth keeps the latest choice.
		m_ChartTypeFrm.ShowDialog()
		
		'Check to see whether we go to data form
TypeForm: 
		'If wizard cancelled exit sub
		If m_ChartTypeFrm.WizardDirection = Globals.WizDirection.eCancel Then
			Exit Function
		Else
			'Save user selection of char type
			m_nChartType = CShort(m_ChartTypeFrm.ChartType)
			
			showChartTypeForm = True
		End If
	End Function
	
	'************************************************
	'   Function:   showChartDataForm
	'   Purpose:    Shows the chart data form
	'   Inputs:     ChartDataForm nLeft  - Left location
	'                             nTop   - Right location
	'   Outputs:    Function returns True is successfull
	'************************************************
	Private Function showChartDataForm(ByVal nLeft As Short, ByVal nTop As Short) As Boolean
		
		'Setup default form properites
		m_ChartDataFrm.Left = nLeft
		m_ChartDataFrm.Top = nTop
		m_ChartDataFrm.ShowDialog()
		
		'Check to see whether we go to previous or next form
		'Cancel goes to be handled by the calling procedure (chart form class)
DataForm: 
		'If wizard cancelled exit sub
		If m_ChartDataFrm.WizardDirection = Globals.WizDirection.eCancel Then
			' Prev and Next both return True, and the caller reads WizardDirection to decide where
			' to go.
			Exit Function
		End If
		
		showChartDataForm = True
	End Function
	
	'************************************************
	'   Function:   showChartDescForm
	'   Purpose:    Shows the chart description form
	'   Inputs:     ChartDescForm nLeft  - Left location
	'                             nTop   - Right location
	'   Outputs:    Function returns True is successfull
	'************************************************
	Private Function showChartDescForm(ByVal nLeft As Short, ByVal nTop As Short) As Boolean
		'Setup default form properites
		m_ChartDescFrm.Left = nLeft
		m_ChartDescFrm.Top = nTop
		m_ChartDescFrm.ShowDialog()
		
		'Check to see whether we go to previous form, continue or cancel the wizard
DescForm: 
		' As with the data form, the caller handles Prev.
		If m_ChartDescFrm.WizardDirection = Globals.WizDirection.eCancel Then
			Exit Function
		End If
		
		showChartDescForm = True
	End Function
End Class
