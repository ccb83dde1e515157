' Runs the charting wizard end to end on a small seeded Checking account and checks what reaches
' the chart control. chart seeds the database, logs in as ann through File > Open and opens Tools
' > Chart Analysis. It then replays the test's own wizard steps and ends with a step that copies
' the chart window's title, axis, type and data into fields through keep. wizard wraps every form
' step so that each form answered is recorded in m_forms, in order, which lets tests assert the
' path taken through the type, data and description forms. The fields start empty in each test
' because xUnit builds a new instance per test.
Imports System.Collections.Generic
Imports System.Windows.Forms
Imports BankStatement2._0
Imports Xunit

''' <summary>
''' Tools > Chart Analysis on ann's Checking, from the program's start: the wizard's forms
''' answered in turn, then what the chart window's chart received.
''' </summary>
Public Class ChartTests
    ' After the opening balance: date, type, description, amount.
    Private Shared ReadOnly s_rows() As String = { _
        "1/5/2026|Debit|Groceries|20", "1/10/2026|Check|Rent|500", "2/1/2026|Deposit|Salary|1500", _
        "2/3/2026|Debit|Groceries|30", "2/20/2026|ATM|Cash|60", "3/2/2026|Debit|Fuel|45", _
        "1/15/2025|Withdrawal|Cash|100"}

    ' What the last run showed: the wizard forms in the order answered, and the chart window.
    Private m_forms As New List(Of String)
    Private m_sWindow As String
    Private m_sTitle As String
    Private m_sAxis As String
    ''' <summary>
    ''' Held as an integer so it can be compared with CInt of the MSChart VtChChartType values.
    ''' </summary>
    Private m_nType As Integer
    ''' <summary>
    ''' The chart's data grid as keep flattens it, for example "Rent|500; Cash|160; Groceries|50".
    ''' </summary>
    Private m_sData As String

    ''' <summary>
    ''' The program from its start to ann's account, Tools > Chart Analysis answered by the
    ''' steps, then the chart window's content is kept (m_sWindow stays Nothing without one).
    ''' </summary>
    Private Sub chart(ByVal ParamArray steps() As TestDb.FormStep)
        ' Each run rebuilds the database, then gives ann the account Checking under table 1 with
        ' an opening balance of 1000, the last value.
        TestDb.Make()
        TestDb.Execute("INSERT INTO ID VALUES ('ann', 'pw', 1, 'Checking', 0, 1000)")
        For i As Integer = 0 To s_rows.Length - 1
            Dim s() As String = s_rows(i).Split("|"c)
            ' Row numbers run from 1 to 7, the seeded index plus one. Each type name is turned
            ' into the program's numeric type code by ADT.Globals.stringToType, and the amount is
            ' parsed as a Double.
            TestDb.Execute("INSERT INTO Transactions VALUES (1, ?, ?, ?, '', ?, ?, 0, '', '')", i + 1, s(0), CInt(ADT.Globals.stringToType(s(1))), s(2), CDbl(s(3)))
        Next

        ' Steps are listed in the order the program shows its windows: the trial prompt cancelled,
        ' File > Open, the login, then Tools > Chart Analysis.
        Dim all As New List(Of TestDb.FormStep)
        all.Add(TestDb.CancelTrial())
        all.Add(TestDb.OnMain(Sub(f) TestDb.FindMenu(f, "File", "Open").PerformClick()))
        all.Add(TestDb.OnForm(Of LoginForm)(Sub(f)
                                                TestDb.Find(f, "textUser").Text = "ann"
                                                TestDb.Find(f, "textPasswd").Text = "pw"
                                                TestDb.Find(f, "cboAcct").Text = "Checking"
                                                TestDb.Click(f, "Login")
                                            End Sub))
        all.Add(TestDb.OnMain(Sub(f) TestDb.FindMenu(f, "Tools", "Chart Analysis").PerformClick()))
        ' If the test's steps end the wizard early, the run still reaches the closing step below.
        all.AddRange(steps)
        ' Runs after the wizard is done; only a ChartForm child is read, and closing the main
        ' window ends the run.
        all.Add(TestDb.OnMain(Sub(f)
                                  For Each child As Form In f.MdiChildren
                                      If TypeOf child Is ChartForm Then keep(child)
                                  Next
                                  f.Close()
                              End Sub))
        TestDb.Run(all.ToArray)
    End Sub

    Private Sub keep(ByVal frm As Form)
        ' ctl is typed Object, so TitleText, Plot, chartType and ChartData are reached by late
        ' binding; the axis title comes from axis 0.
        Dim ctl As Object = TestDb.Find(frm, "Chart")
        m_sWindow = frm.Text
        m_sTitle = ctl.TitleText
        m_sAxis = ctl.Plot.Axis(0).AxisTitle.Text
        m_nType = ctl.chartType
        ' Rows "label|amount..." joined by "; ".
        Dim data As Array = ctl.ChartData
        Dim rows As New List(Of String)
        ' Rows follow the first dimension. For the credit/debit chart the first row holds an empty
        ' label and the headings, giving "|Credits|Debits".
        For r As Integer = 0 To data.GetLength(0) - 1
            Dim cells As New List(Of String)
            For c As Integer = 0 To data.GetLength(1) - 1
                cells.Add(CStr(data(r, c)))
            Next
            rows.Add(String.Join("|", cells.ToArray))
        Next
        m_sData = String.Join("; ", rows.ToArray)
    End Sub

    ''' <summary>Runs act on a wizard form, noting it, then clicks the button.</summary>
    Private Function wizard(Of T As Form)(ByVal sButton As String, Optional ByVal act As Action(Of T) = Nothing) As TestDb.FormStep
        Return TestDb.OnForm(Of T)(Sub(f)
                                       ' The name is recorded before act and the click, so m_forms
                                       ' lists forms in the order shown, repeats included.
                                       m_forms.Add(GetType(T).Name)
                                       If Not act Is Nothing Then act(f)
                                       TestDb.Click(f, sButton)
                                   End Sub)
    End Function

    Private Function chartType(ByVal sOption As String) As TestDb.FormStep
        ' sOption is the name of a radio button on ChartTypeForm, such as opt3DBar.
        Return wizard(Of ChartTypeForm)("Next >", Sub(f) check(f, sOption))
    End Function

    ''' <summary>The analysis option, the dates (both or neither) and the deposits box.</summary>
    Private Function chartData(ByVal sAnalysis As String, ByVal sFrom As String, ByVal sTo As String, ByVal bDeposits As Boolean) As TestDb.FormStep
        Return wizard(Of ChartDataForm)("Next >", Sub(f)
                                                      check(f, sAnalysis)
                                                      ' An empty sFrom leaves the range option unchosen
                                                      ' and sTo unused. Otherwise optRange is checked
                                                      ' before both pickers are set.
                                                      If sFrom <> "" Then
                                                          check(f, "optRange")
                                                          CType(TestDb.Find(f, "dateFrom"), DateTimePicker).Value = CDate(sFrom)
                                                          CType(TestDb.Find(f, "dateTo"), DateTimePicker).Value = CDate(sTo)
                                                      End If
                                                      ' The box is set on every call, so False clears it
                                                      ' whatever its earlier state.
                                                      CType(TestDb.Find(f, "chkDeposits"), CheckBox).Checked = bDeposits
                                                  End Sub)
    End Function

    Private Sub check(ByVal f As Form, ByVal sOption As String)
        CType(TestDb.Find(f, sOption), RadioButton).Checked = True
    End Sub

    <Fact>
    Public Sub DescriptionsSortedLargestFirstWithoutDepositsAndLeftOutOnes()
        ' Collected before Fuel is unchecked; Salary is listed even though deposits are off.
        Dim listed As String = ""
        chart(chartType("opt3DBar"), chartData("optDesc", "", "", False), _
              wizard(Of ChartDescForm)("Finish", Sub(f)
                                                     Dim lst As CheckedListBox = TestDb.Find(f, "lstDesc")
                                                     For Each item As Object In lst.Items
                                                         listed &= item & " "
                                                     Next
                                                     ' Without deposits: Groceries 20 + 30 = 50, Cash 60
                                                     ' + 100 = 160 across both years, Rent 500, Fuel 45.
                                                     ' Dropping Fuel leaves three sums sorted largest
                                                     ' first.
                                                     lst.SetItemChecked(lst.Items.IndexOf("Fuel"), False)
                                                 End Sub))

        Assert.Equal("Cash Fuel Groceries Rent Salary ", listed)
        Assert.Equal("Rent|500; Cash|160; Groceries|50", m_sData)
        Assert.Equal("Description Analysis", m_sTitle)
        Assert.Equal("Description Analysis", m_sWindow)
        Assert.Equal("Descriptions", m_sAxis)
        Assert.Equal(CInt(MSChart20Lib.VtChChartType.VtChChartType3dBar), m_nType)
    End Sub

    <Fact>
    Public Sub DescriptionsWithinDatesIncludeDepositsWhenChosen()
        ' Only 2/1 Salary 1500, 2/3 Groceries 30 and 2/20 Cash 60 fall in the range, and Salary
        ' stays because deposits are checked.
        chart(chartType("opt2DLine"), chartData("optDesc", "2/1/2026", "2/20/2026", True), wizard(Of ChartDescForm)("Finish"))

        ' Both ends of the range count.
        Assert.Equal("Salary|1500; Cash|60; Groceries|30", m_sData)
        Assert.Equal("Description Analysis From 2/1/2026 To 2/20/2026", m_sTitle)
        Assert.Equal(CInt(MSChart20Lib.VtChChartType.VtChChartType2dLine), m_nType)
    End Sub

    <Fact>
    Public Sub CreditsAndDebitsByMonthAlwaysHoldDeposits()
        ' The deposits box is off, yet Feb 26 holds Salary 1500 as a credit. Debits are Jan 26 20
        ' + 500 = 520, Feb 26 30 + 60 = 90, Mar 26 45 and Jan 25 100, with the 2025 row last as it
        ' was seeded last.
        chart(chartType("opt3DLine"), chartData("optCredDeb", "", "", False))

        Assert.Equal("|Credits|Debits; Jan 26|0|520; Feb 26|1500|90; Mar 26|0|45; Jan 25|0|100", m_sData)
        Assert.Equal("Credit / Debit Analysis", m_sTitle)
        Assert.Equal("Credits / Debits", m_sAxis)
        Assert.Equal(CInt(MSChart20Lib.VtChChartType.VtChChartType3dLine), m_nType)
        ' Only two wizard forms appear for this analysis; Next on ChartDataForm leads straight to
        ' the chart.
        Assert.Equal(New String() {"ChartTypeForm", "ChartDataForm"}, m_forms.ToArray)
    End Sub

    <Fact>
    Public Sub CreditsAndDebitsWithinDates()
        ' The 1/5 groceries row drops out, leaving Rent 500 in January and the 2/1 salary, on the
        ' range's last day, in February.
        chart(chartType("opt2DBar"), chartData("optCredDeb", "1/10/2026", "2/1/2026", False))

        Assert.Equal("|Credits|Debits; Jan 26|0|500; Feb 26|1500|0", m_sData)
        Assert.Equal("Credit / Debit Analysis From 1/10/2026 To 2/1/2026", m_sTitle)
        Assert.Equal(CInt(MSChart20Lib.VtChChartType.VtChChartType2dBar), m_nType)
    End Sub

    <Fact>
    Public Sub TypesInOrderOfFirstAppearanceWithoutDeposits()
        ' Debit sums 20 + 30 + 45 = 95. Types follow the order of their first seeded rows, and
        ' Deposit is missing.
        chart(chartType("opt2DBar"), chartData("optType", "", "", False))

        Assert.Equal("Debit|95; Check|500; ATM|60; Withdrawal|100", m_sData)
        Assert.Equal("Transaction Type Analysis", m_sTitle)
        Assert.Equal("Transaction Types", m_sAxis)
    End Sub

    <Fact>
    Public Sub TypesWithinDatesWithDeposits()
        ' Only the 1/5 debit, the rent check and the salary deposit count; the 2025 withdrawal
        ' lies outside the range.
        chart(chartType("opt2DBar"), chartData("optType", "1/1/2026", "2/1/2026", True))

        Assert.Equal("Debit|20; Check|500; Deposit|1500", m_sData)
        Assert.Equal("Transaction Type Analysis From 1/1/2026 To 2/1/2026", m_sTitle)
    End Sub

    <Theory>
    <InlineData("optDesc")>
    <InlineData("optCredDeb")>
    <InlineData("optType")>
    Public Sub NoTransactionInTheDatesGivesAMessageAndNoChart(ByVal sAnalysis As String)
        Dim steps As New List(Of TestDb.FormStep)
        steps.Add(chartType("opt2DBar"))
        steps.Add(chartData(sAnalysis, "6/1/2026", "6/30/2026", True))
        ' Only the description analysis has a third form before drawing, and the "No Chart Data"
        ' message then needs OK.
        If sAnalysis = "optDesc" Then steps.Add(wizard(Of ChartDescForm)("Finish"))
        steps.Add(TestDb.Answer("No Chart Data", "OK"))
        chart(steps.ToArray)

        Assert.Null(m_sWindow)
    End Sub

    <Fact>
    Public Sub PrevGoesBackAtTheSamePlaceAndCancelEndsWithoutChart()
        Dim where As New List(Of Drawing.Point)
        ' The type form is moved to (150, 130). The data form, and the type form reached again
        ' through two Prev clicks, are each expected at that same point.
        chart(wizard(Of ChartTypeForm)("Next >", Sub(f) f.Location = New Drawing.Point(150, 130)), _
              wizard(Of ChartDataForm)("Next >", Sub(f) where.Add(f.Location)), _
              wizard(Of ChartDescForm)("< Prev"), _
              wizard(Of ChartDataForm)("< Prev"), _
              wizard(Of ChartTypeForm)("Next >", Sub(f) where.Add(f.Location)), _
              wizard(Of ChartDataForm)("Next >"), _
              wizard(Of ChartDescForm)("Cancel"))

        ' Cancel on the description form after the round trip still leaves no chart window.
        Assert.Equal(New String() {"ChartTypeForm", "ChartDataForm", "ChartDescForm", "ChartDataForm", "ChartTypeForm", "ChartDataForm", "ChartDescForm"}, m_forms.ToArray)
        Assert.Equal(New Drawing.Point() {New Drawing.Point(150, 130), New Drawing.Point(150, 130)}, where.ToArray)
        Assert.Null(m_sWindow)
    End Sub

    <Theory>
    <InlineData(1)>
    <InlineData(2)>
    Public Sub CancelOnTypeOrDataEndsWithoutChart(ByVal nStep As Integer)
        ' Cancel on either the first or the second form ends the wizard, so the closing step finds
        ' no ChartForm.
        If nStep = 1 Then
            chart(wizard(Of ChartTypeForm)("Cancel"))
        Else
            chart(chartType("opt2DBar"), wizard(Of ChartDataForm)("Cancel"))
        End If

        Assert.Null(m_sWindow)
    End Sub
End Class
