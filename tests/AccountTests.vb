Imports System.Collections.Generic
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports BankStatement2._0
Imports Xunit

''' <summary>
''' The account window as File > Open makes it: alice's Checking (opening balance 100, shared
''' with bob), its transactions, undo and redo, saving, views, search, filter, descriptions.
''' </summary>
Public Class AccountTests
    ''' <summary>
    ''' A new database with alice's account and its rows "days ago|type|check|description|amount|status"
    ''' (type and status as TransForm names them), and alice's settings at their defaults.
    ''' </summary>
    Private Sub makeAccount(ByVal ParamArray rows() As String)
        ' Each test starts from a new database, and alice's registry key is removed so her
        ' preferences come back at their defaults; passing False lets the delete go on quietly
        ' when the key is not there yet.
        TestDb.Make()
        Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\Bank Statement\alice", False)
        ' alice and bob each get a row whose last value, 100, is the opening balance that
        ' AChangedOpeningBalanceIsSavedForEveryUserOfTheAccount reads back as BeginBal.
        TestDb.Execute("INSERT INTO ID VALUES ('alice', 'pw', 1, 'Checking', 0, 100)")
        TestDb.Execute("INSERT INTO ID VALUES ('bob', 'pw', 1, 'Checking (shared by alice)', 1, 100)")
        For i As Integer = 0 To rows.Length - 1
            Dim s() As String = rows(i).Split("|"c)
            ' Rows get ids 1, 2, ... in the order given, and dates counted back from today; type
            ' and status names pass through Globals into their stored numbers. For example
            ' "2|Debit||Groceries|25|None" becomes id 1, two days ago, type 1, no check number,
            ' amount 25, status 2.
            TestDb.Execute("INSERT INTO Transactions VALUES (1, ?, ?, ?, ?, ?, ?, ?, '', '')", i + 1, _
                           Today.AddDays(-CInt(s(0))).ToShortDateString, CInt(ADT.Globals.stringToType(s(1))), s(2), s(3), CDbl(s(4)), CInt(ADT.Globals.stringToStatus(s(5))))
        Next
    End Sub

    ''' <summary>
    ''' Two steps: File &gt; Open on the main window, then the login form filled as alice for her
    ''' Checking account. Tests reuse it to reopen the account after closing it, and
    ''' AccountItemsWorkOnlyWhileAnAccountWindowIsOpen takes only the login step because it clicks
    ''' Open itself.
    ''' </summary>
    Private Function openAcct() As TestDb.FormStep()
        Return New TestDb.FormStep() { _
            TestDb.OnMain(Sub(f) TestDb.FindMenu(f, "File", "Open").PerformClick()), _
            TestDb.OnForm(Of LoginForm)(Sub(f)
                                            TestDb.Find(f, "textUser").Text = "alice"
                                            TestDb.Find(f, "textPasswd").Text = "pw"
                                            TestDb.Find(f, "cboAcct").Text = "Checking"
                                            TestDb.Click(f, "Login")
                                        End Sub)}
    End Function

    ''' <summary>The program from its start to alice's window, then the steps.</summary>
    Private Sub run(ByVal ParamArray steps() As Object)
        Dim all As New List(Of TestDb.FormStep)
        ' Every run begins with the trial step and the login, so each test's own steps find
        ' alice's account window already open.
        all.Add(TestDb.CancelTrial())
        all.AddRange(openAcct())
        For Each objStep As Object In steps
            ' A step can be one FormStep or an array of them, such as quit() returns; arrays are
            ' spread out so all steps run in the order given.
            If TypeOf objStep Is TestDb.FormStep Then all.Add(objStep) Else all.AddRange(objStep)
        Next
        TestDb.Run(all.ToArray)
    End Sub

    Private Function onAcct(ByVal act As Action(Of AccountForm)) As TestDb.FormStep
        Return TestDb.OnForm(Of AccountForm)(act)
    End Function

    ''' <summary>Runs act, then closes the program answering No to saving.</summary>
    Private Function quit(Optional ByVal act As Action(Of AccountForm) = Nothing) As TestDb.FormStep()
        ' Closing the MDI parent closes the whole program; tests that leave unsaved changes end
        ' this way, and answering No to the "Save Changes" prompt keeps the database as
        ' makeAccount left it.
        Return New TestDb.FormStep() {onAcct(Sub(a)
                                                 If Not act Is Nothing Then act(a)
                                                 a.MdiParent.Close()
                                             End Sub), TestDb.Answer("Save Changes", "No")}
    End Function

    Private Sub menu(ByVal a As Form, ByVal ParamArray path() As String)
        ' Menus belong to the MDI parent, so the path is looked up there rather than on the
        ' account window.
        TestDb.FindMenu(a.MdiParent, path).PerformClick()
    End Sub

    Private Function rows(ByVal a As Form) As ListView.ListViewItemCollection
        ' In each account statement these tests read, row 0 is the "Beginning Balance" row and the
        ' transactions follow from row 1.
        Return CType(TestDb.Find(a, "lstTrans"), ListView).Items
    End Function

    ''' <summary>"description balance" of each row shown.</summary>
    Private Function statement(ByVal a As Form) As String
        Dim s As New List(Of String)
        For Each item As ListViewItem In rows(a)
            ' Columns 3 and 5 give strings such as "Groceries 75.00"; this works on any form with
            ' a list named lstTrans, FilterForm included.
            s.Add(item.SubItems(3).Text & " " & item.SubItems(5).Text)
        Next
        Return String.Join(", ", s.ToArray)
    End Function

    Private Sub fillTrans(ByVal t As Form, ByVal sType As String, ByVal sCheck As String, ByVal sDesc As String, ByVal sAmt As String)
        ' Text is set directly, so the type must be written as TransForm's list names it, such as
        ' "Check".
        TestDb.Find(t, "cboType").Text = sType
        TestDb.Find(t, "textCheck").Text = sCheck
        TestDb.Find(t, "cboDesc").Text = sDesc
        TestDb.Find(t, "textAmt").Text = sAmt
    End Sub

    Private Function selectRow(ByVal a As Form, ByVal n As Integer) As AccountForm
        ' The form comes back typed as AccountForm so a call such as menu(selectRow(a, 1), ...)
        ' can select and click in one line.
        rows(a)(n).Selected = True
        Return a
    End Function

    <Fact>
    Public Sub AddedTransactionsOfEachTypeGiveTheBalances()
        makeAccount()
        Dim s As String = ""
        run(onAcct(Sub(a) menu(a, "Transaction", "Debit")), _
            TestDb.OnForm(Of TransForm)(Sub(t)
                                            ' Balances run in order: 100 - 25 = 75 for the debit,
                                            ' + 50 = 125 for the deposit, - 30.50 = 94.50 for the
                                            ' check, all entered in one TransForm before Accept
                                            ' All.
                                            fillTrans(t, "Debit", "", "Groceries", "25")
                                            TestDb.Click(t, "Add Transaction")
                                            fillTrans(t, "Deposit", "", "Pay", "50")
                                            TestDb.Click(t, "Add Transaction")
                                            fillTrans(t, "Check", "101", "Rent", "30.50")
                                            TestDb.Click(t, "Add Transaction")
                                            TestDb.Click(t, "Accept All")
                                        End Sub), _
            quit(Sub(a) s = statement(a)))
        Assert.Equal("Beginning Balance 100.00, Groceries 75.00, Pay 125.00, Rent 94.50", s)
    End Sub

    <Fact>
    Public Sub EditingATransactionMovesTheBalancesAfterIt()
        makeAccount("2|Debit||Groceries|25|None", "1|Deposit||Pay|50|None")
        Dim s As String = ""
        ' Row 1 is Groceries; raising it from 25 to 40 gives 100 - 40 = 60, and Pay after it
        ' becomes 60 + 50 = 110.
        run(onAcct(Sub(a) menu(selectRow(a, 1), "Edit", "Edit Transaction")), _
            TestDb.OnForm(Of TransForm)(Sub(t)
                                            TestDb.Find(t, "textAmt").Text = "40"
                                            TestDb.Click(t, "Accept All")
                                        End Sub), _
            quit(Sub(a) s = statement(a)))
        Assert.Equal("Beginning Balance 100.00, Groceries 60.00, Pay 110.00", s)
    End Sub

    <Fact>
    Public Sub InsertPutsTheTransactionBeforeTheSelectedOne()
        makeAccount("2|Debit||Groceries|25|None", "1|Deposit||Pay|50|None")
        Dim s As String = ""
        run(onAcct(Sub(a)
                       selectRow(a, 2)
                       ' With row 2, Pay, selected, the list's first context menu item puts the
                       ' new ATM row before it: 75 - 10 = 65, then 65 + 50 = 115.
                       CType(TestDb.Find(a, "lstTrans"), ListView).ContextMenu.MenuItems(0).PerformClick()
                   End Sub), _
            TestDb.OnForm(Of TransForm)(Sub(t)
                                            fillTrans(t, "ATM", "", "Cash", "10")
                                            TestDb.Click(t, "Accept All")
                                        End Sub), _
            quit(Sub(a) s = statement(a)))
        Assert.Equal("Beginning Balance 100.00, Groceries 75.00, Cash 65.00, Pay 115.00", s)
    End Sub

    ''' <summary>Presses the keys in the account window's list, as a user does.</summary>
    Private Sub press(ByVal a As Form, ByVal keys As Keys)
        Dim lst As Control = TestDb.Find(a, "lstTrans")
        ' &H100 is WM_KEYDOWN; its wParam carries only the key code, with Control masked off by
        ' Keys.KeyCode, while the keyData passed below keeps the modifier.
        Dim msg As Message = Message.Create(lst.Handle, &H100, New IntPtr(keys And Keys.KeyCode), IntPtr.Zero)
        ' ProcessCmdKey is protected, so it is called through reflection on the list; from there
        ' the key goes up through the list's parents as a real shortcut press would, reaching Undo
        ' and Redo.
        GetType(Control).GetMethod("ProcessCmdKey", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(lst, New Object() {msg, keys})
    End Sub

    <Fact>
    Public Sub DeleteIsUndoneAndRedoneByTheirKeys()
        makeAccount("2|Debit||Groceries|25|None", "1|Deposit||Pay|50|None")
        Dim s As New List(Of String)
        run(onAcct(Sub(a)
                       ' The Edit menu opened with nothing to undo leaves the keys working later
                       menu(a, "Edit")
                       ' Deleting Groceries leaves 100 + 50 = 150; Ctrl+Z brings back 75 and 125,
                       ' and Ctrl+Y deletes it again.
                       menu(selectRow(a, 1), "Edit", "Delete")
                       s.Add(statement(a))
                       press(a, Keys.Control Or Keys.Z)
                       s.Add(statement(a))
                       press(a, Keys.Control Or Keys.Y)
                       s.Add(statement(a))
                   End Sub), _
            quit())
        Assert.Equal(New String() {"Beginning Balance 100.00, Pay 150.00", _
                                   "Beginning Balance 100.00, Groceries 75.00, Pay 125.00", _
                                   "Beginning Balance 100.00, Pay 150.00"}, s.ToArray)
    End Sub

    <Fact>
    Public Sub MovesStayBelowTheOpeningBalance()
        makeAccount("3|Debit||A|10|None", "2|Debit||B|20|None", "1|Deposit||C|30|None")
        Dim s As New List(Of String)
        run(onAcct(Sub(a)
                       ' Row 3 is C; moving it up gives A, C, B with balances 90, 120, 100.
                       menu(selectRow(a, 3), "Edit", "Move Up")
                       s.Add(statement(a))
                       ' No row is selected again, yet the second statement shows C back below B,
                       ' so the selection follows the moved row.
                       menu(a, "Edit", "Move Down")
                       s.Add(statement(a))
                       ' A is first already; the opening balance never moves
                       menu(selectRow(a, 1), "Edit", "Move Up")
                       menu(selectRow(a, 0), "Edit", "Move Down")
                       s.Add(statement(a))
                   End Sub), _
            quit())
        Assert.Equal(New String() {"Beginning Balance 100.00, A 90.00, C 120.00, B 100.00", _
                                   "Beginning Balance 100.00, A 90.00, B 70.00, C 100.00", _
                                   "Beginning Balance 100.00, A 90.00, B 70.00, C 100.00"}, s.ToArray)
    End Sub

    <Fact>
    Public Sub ACheckNumberAlreadyUsedIsRefused()
        makeAccount("1|Check|101|Rent|30|None")
        Dim bStillOpen As Boolean, s As String = ""
        run(onAcct(Sub(a) menu(a, "Transaction", "Check")), _
            TestDb.OnForm(Of TransForm)(Sub(t)
                                            ' Check 101 is already on Rent, so Add Transaction
                                            ' brings up an "Error" box, answered OK in the next
                                            ' step.
                                            fillTrans(t, "Check", "101", "Again", "5")
                                            TestDb.Click(t, "Add Transaction")
                                        End Sub), _
            TestDb.Answer("Error", "OK"), _
            TestDb.OnForm(Of TransForm)(Sub(t)
                                            ' TransForm stays open after the refusal; Cancel All
                                            ' then drops the entry, so the statement keeps only
                                            ' Rent and the program closes with no save prompt to
                                            ' answer.
                                            bStillOpen = t.Visible
                                            TestDb.Click(t, "Cancel All")
                                        End Sub), _
            onAcct(Sub(a)
                       s = statement(a)
                       a.MdiParent.Close()
                   End Sub))
        Assert.True(bStillOpen)
        Assert.Equal("Beginning Balance 100.00, Rent 70.00", s)
    End Sub

    <Fact>
    Public Sub SavedOnClosingTheStatementOpensTheSame()
        ' Rent is 30 and Cleared three days back; the new Pending deposit of 45.25 gives 100 - 30
        ' = 70, then 115.25.
        makeAccount("3|Check|101|Rent|30|Cleared")
        Dim sBefore As String = "", sAfter As String = "", sStatus As String = ""
        Dim steps As New List(Of TestDb.FormStep)
        steps.Add(onAcct(Sub(a) menu(a, "Transaction", "Deposit")))
        steps.Add(TestDb.OnForm(Of TransForm)(Sub(t)
                                                  fillTrans(t, "Deposit", "", "Pay", "45.25")
                                                  TestDb.Find(t, "cboStatus").Text = "Pending"
                                                  TestDb.Find(t, "textNotes").Text = "bonus"
                                                  TestDb.Click(t, "Add Transaction")
                                                  TestDb.Click(t, "Accept All")
                                              End Sub))
        steps.Add(onAcct(Sub(a)
                             sBefore = statement(a)
                             ' Only the account window closes, so the main window stays up for
                             ' openAcct to reopen the account once the save prompt is answered
                             ' Yes.
                             a.Close()
                         End Sub))
        steps.Add(TestDb.Answer("Save Changes", "Yes"))
        steps.AddRange(openAcct())
        steps.Add(onAcct(Sub(a)
                             sAfter = statement(a)
                             ' Row 2 is the new deposit: column 0 its date, today since the form's
                             ' date was left as it opened, and column 6 its status;
                             ' getTransaction(2) gives its Notes, showing they came through the
                             ' save.
                             sStatus = rows(a)(2).SubItems(0).Text & " " & rows(a)(2).SubItems(6).Text & " " & a.TransactionList.getTransaction(2).Notes
                             a.MdiParent.Close()
                         End Sub))
        run(steps.ToArray)
        Assert.Equal("Beginning Balance 100.00, Rent 70.00, Pay 115.25", sBefore)
        Assert.Equal(sBefore, sAfter)
        Assert.Equal(Today.ToShortDateString & " Pending bonus", sStatus)
    End Sub

    <Fact>
    Public Sub AChangedOpeningBalanceIsSavedForEveryUserOfTheAccount()
        makeAccount("1|Debit||Groceries|25|None")
        Dim s As String = ""
        ' Row 0, the opening balance, is edited like a transaction; setting 250 moves it, and
        ' Groceries becomes 250 - 25 = 225.
        run(onAcct(Sub(a) menu(selectRow(a, 0), "Edit", "Edit Transaction")), _
            TestDb.OnForm(Of TransForm)(Sub(t)
                                            TestDb.Find(t, "textAmt").Text = "250"
                                            TestDb.Click(t, "Accept All")
                                        End Sub), _
            onAcct(Sub(a)
                       s = statement(a)
                       ' Saving before closing means no prompt comes up; the checks after run then
                       ' read BeginBal 250 from both alice's and bob's rows.
                       menu(a, "File", "Save")
                       a.MdiParent.Close()
                   End Sub))
        Assert.Equal("Beginning Balance 250.00, Groceries 225.00", s)
        Assert.Equal(250.0, CDbl(TestDb.Scalar("SELECT [BeginBal] FROM ID WHERE [UserName] = 'alice'")))
        Assert.Equal(250.0, CDbl(TestDb.Scalar("SELECT [BeginBal] FROM ID WHERE [UserName] = 'bob'")))
    End Sub

    <Fact>
    Public Sub EachViewOptionShowsItsRows()
        ' Rows sit 300, 100, 45, 20 and 3 days back. Each pass sets 10 days and a range from 50 to
        ' 10 days back whichever option is clicked, so only the option decides: optMonth1 keeps
        ' d20 and d3, optMonth2 adds d45, optMonth6 adds d100, optRange keeps d45 and d20, and
        ' optDays keeps d3.
        makeAccount("300|Debit||d300|1|None", "100|Debit||d100|1|None", "45|Debit||d45|1|None", "20|Debit||d20|1|None", "3|Debit||d3|1|None")
        ' PrefForm's options in turn, and the rows each leaves after the opening balance
        Dim opts() As String = {"optAll", "optMonth1", "optMonth2", "optMonth6", "optRange", "optDays"}
        Dim shown As New List(Of String)
        Dim steps As New List(Of TestDb.FormStep)
        For Each strOpt As String In opts
            ' A local for each pass, so each queued lambda clicks its own option; the steps only
            ' run later, after the loop has ended.
            Dim strName As String = strOpt
            steps.Add(onAcct(Sub(a) menu(a, "View", "Preferences")))
            steps.Add(TestDb.OnForm(Of PrefForm)(Sub(p)
                                                     CType(TestDb.Find(p, strName), RadioButton).PerformClick()
                                                     TestDb.Find(p, "textDays").Text = "10"
                                                     CType(TestDb.Find(p, "dateBegin"), DateTimePicker).Value = Today.AddDays(-50)
                                                     CType(TestDb.Find(p, "dateEnd"), DateTimePicker).Value = Today.AddDays(-10)
                                                     TestDb.Click(p, "Accept")
                                                 End Sub))
            steps.Add(onAcct(Sub(a)
                                 Dim s As String = ""
                                 ' Starting at 1 skips the opening balance row.
                                 For i As Integer = 1 To rows(a).Count - 1
                                     s &= rows(a)(i).SubItems(3).Text & " "
                                 Next
                                 shown.Add(s.Trim)
                             End Sub))
        Next
        ' Changing preferences raises no save prompt, so closing needs no answer here.
        steps.Add(onAcct(Sub(a) a.MdiParent.Close()))
        run(steps.ToArray)
        Assert.Equal(New String() {"d300 d100 d45 d20 d3", "d20 d3", "d45 d20 d3", "d100 d45 d20 d3", "d45 d20", "d3"}, shown.ToArray)
        ' The last option chosen is kept in alice's settings
        Assert.Equal(5, aliceSettings().ViewOption)
        ' Read after the program closed, so this is the 10 days stored from the last pass.
        Assert.Equal(10, aliceSettings().NumDays)
    End Sub

    ''' <summary>Answers the search box with the text.</summary>
    Private Function searchFor(ByVal strText As String) As TestDb.FormStep
        ' The step takes the form titled "Search" that is not the main window, writes the text
        ' into each of its TextBoxes and presses OK.
        Return New TestDb.FormStep("Search " & strText, Function(f) f.Text = "Search" AndAlso Not TypeOf f Is MainForm, _
                                   Sub(f)
                                       For Each ctl As Control In f.Controls
                                           If TypeOf ctl Is TextBox Then ctl.Text = strText
                                       Next
                                       TestDb.Click(f, "OK")
                                   End Sub, True)
    End Function

    <Fact>
    Public Sub SearchSelectsTheNextMatch()
        makeAccount("3|Debit||Groceries|25|None", "2|Check|1234|Rent|30|None", "1|Debit||Lunch|12.5|None")
        ' makeAccount leaves the last two columns empty, so the note the search must find is set
        ' here.
        TestDb.Execute("UPDATE Transactions SET [Notes] = 'weekly shop' WHERE [Description] = 'Groceries'")
        Dim found As New List(Of Integer)
        ' Records the selected row's index; 1 is the first transaction, since row 0 is the opening
        ' balance.
        Dim record As Action(Of AccountForm) = Sub(a) found.Add(rows(a).IndexOf(CType(TestDb.Find(a, "lstTrans"), ListView).SelectedItems(0)))
        ' "RENT" finds Rent despite its case, and "123" later finds check 1234 by part of its
        ' number.
        run(onAcct(Sub(a) menu(a, "Tools", "Search")), searchFor("RENT"), _
            onAcct(Sub(a)
                       record(a)
                       menu(a, "Tools", "Search")
                   End Sub), searchFor("12.5"), _
            onAcct(Sub(a)
                       record(a)
                       menu(a, "Tools", "Search")
                   End Sub), searchFor("weekly"), _
            onAcct(Sub(a)
                       record(a)
                       menu(a, "Tools", "Search")
                   End Sub), searchFor("123"), _
            onAcct(Sub(a)
                       record(a)
                       a.MdiParent.Close()
                   End Sub))
        ' Rent by description, Lunch by amount, Groceries by notes from the top again, Rent by check number
        Assert.Equal(New Integer() {2, 3, 1, 2}, found.ToArray)
    End Sub

    ''' <summary>alice's settings, read as her account window reads them.</summary>
    Private Function aliceSettings() As clsUser
        Dim objUser As New clsUser
        ' Called only after run, so it sees what the program stored when it closed.
        objUser.UserName = "alice"
        Return objUser
    End Function

    <Fact>
    Public Sub FilterListsTheMatches()
        ' Dates run 4, 3, 2, 1 and then 5 days back, yet the Withdrawal with no description comes
        ' last in the second list, so the filter window lists rows in id order rather than by
        ' date.
        makeAccount("4|Debit||Grocery store|25|Cleared", "3|Debit||Groceries|15.5|Pending", "2|Deposit||Pay|50|Pending", "1|ATM||Grocery cash|20|Pending", "5|Withdrawal|||5|Pending")
        Dim sDebits As String = "", sPending As String = ""
        run(onAcct(Sub(a) menu(a, "Tools", "Filter")), _
            TestDb.OnForm(Of FilterForm)(Sub(f)
                                             ' SelectedItem must equal an item in the list, so
                                             ' "Debit" and "All" have to be written as FilterForm
                                             ' shows them.
                                             CType(TestDb.Find(f, "cboType"), ComboBox).SelectedItem = "Debit"
                                             ' "GROC" in capitals matches Grocery store and
                                             ' Groceries, so the match ignores case; Grocery cash
                                             ' is left out as an ATM row.
                                             TestDb.Find(f, "textDesc").Text = "GROC"
                                             TestDb.Click(f, "Filter")
                                             sDebits = statement(f)
                                             CType(TestDb.Find(f, "cboType"), ComboBox).SelectedItem = "All"
                                             ' Type goes back to All and the description is
                                             ' cleared, so only status narrows the second list.
                                             CType(TestDb.Find(f, "cboStatus"), ComboBox).SelectedItem = "Pending"
                                             TestDb.Find(f, "textDesc").Text = ""
                                             TestDb.Click(f, "Filter")
                                             sPending = statement(f)
                                             f.MdiParent.Close()
                                         End Sub))
        ' The filter window's rows read "description status"
        Assert.Equal("Grocery store Cleared, Groceries Pending", sDebits)
        ' No text matches an empty description too
        Assert.Equal("Groceries Pending, Pay Pending, Grocery cash Pending,  Pending", sPending)
    End Sub

    <Fact>
    Public Sub DescriptionEditorListsReachTransForm()
        makeAccount()
        Dim items As New List(Of String)
        run(onAcct(Sub(a) menu(a, "Tools", "Description Editor")), _
            TestDb.OnForm(Of DescForm)(Sub(d)
                                           ' The descriptions added below go to the ATM list.
                                           CType(TestDb.Find(d, "cboType"), ComboBox).SelectedItem = "ATM"
                                           ' Mall is given twice but kept once: the list is Mall,
                                           ' Bank, Airport, so index 1 removes Bank and leaves the
                                           ' two that TransForm shows.
                                           For Each strDesc As String In New String() {"Mall", "Bank", "Mall", "Airport"}
                                               TestDb.Find(d, "textDesc").Text = strDesc
                                               TestDb.Click(d, "Add")
                                           Next
                                           CType(TestDb.Find(d, "lstDesc"), ListBox).SelectedIndex = 1
                                           TestDb.Click(d, "Remove")
                                           TestDb.Click(d, "Accept")
                                       End Sub), _
            onAcct(Sub(a) menu(a, "Transaction", "ATM")), _
            TestDb.OnForm(Of TransForm)(Sub(t)
                                            For Each obj As Object In CType(TestDb.Find(t, "cboDesc"), ComboBox).Items
                                                items.Add(obj)
                                            Next
                                            TestDb.Click(t, "Cancel All")
                                        End Sub), _
            onAcct(Sub(a) a.MdiParent.Close()))
        Assert.Equal(New String() {"Mall", "Airport"}, items.ToArray)
        ' The two descriptions are also kept in alice's settings after the program closes.
        Assert.Equal(2, aliceSettings().ATMDescriptions.size)
    End Sub

    Private Function saveButton(ByVal f As Form) As ToolBarButton
        ' Button index 2 is the one these tests treat as Save.
        Return CType(TestDb.Find(f, "ToolBar1"), ToolBar).Buttons(2)
    End Function

    <Fact>
    Public Sub AccountItemsWorkOnlyWhileAnAccountWindowIsOpen()
        makeAccount()
        Dim bBefore, bOpen, bAfter As Boolean
        Dim main As MainForm = Nothing
        ' Built without run, since the menus are checked on the main window before File > Open;
        ' only the login step of openAcct follows, as Open is clicked here.
        TestDb.Run(TestDb.CancelTrial(), _
                   TestDb.OnMain(Sub(f)
                                     ' The main window is kept so the next step, which runs on the
                                     ' account window, can read its menus.
                                     main = f
                                     bBefore = TestDb.FindMenu(f, "File", "Save").Enabled Or TestDb.FindMenu(f, "Transaction", "Debit").Enabled Or saveButton(f).Enabled
                                     TestDb.FindMenu(f, "File", "Open").PerformClick()
                                 End Sub), _
                   openAcct()(1), _
                   onAcct(Sub(a)
                              bOpen = TestDb.FindMenu(main, "File", "Save").Enabled And TestDb.FindMenu(main, "Transaction", "Debit").Enabled And saveButton(main).Enabled
                              ' Closing just the account window with nothing changed brings no
                              ' save prompt; the main window then shows Save, Undo and the toolbar
                              ' button off again.
                              a.Close()
                          End Sub), _
                   TestDb.OnMain(Sub(f)
                                     bAfter = TestDb.FindMenu(f, "File", "Save").Enabled Or TestDb.FindMenu(f, "Edit", "Undo").Enabled Or saveButton(f).Enabled
                                     f.Close()
                                 End Sub))
        Assert.False(bBefore)
        Assert.True(bOpen)
        Assert.False(bAfter)
    End Sub

    <Fact>
    Public Sub PrintPreviewPagesTheStatement()
        ' 80 rows take more than one page
        Dim rowsIn(79) As String
        ' 80 debits of 1 each, all dated yesterday.
        For i As Integer = 0 To 79
            rowsIn(i) = "1|Debit||Item " & i & "|1|None"
        Next
        makeAccount(rowsIn)
        Dim nPages As Integer
        run(onAcct(Sub(a) menu(a, "File", "Print")), _
            TestDb.OnForm(Of PrintPreviewDialog)(Sub(p)
                                                     ' With a PreviewPrintController in place, Print
                                                     ' draws the pages into memory, and
                                                     ' GetPreviewPageInfo gives one entry per page.
                                                     Dim ctl As New System.Drawing.Printing.PreviewPrintController
                                                     p.Document.PrintController = ctl
                                                     p.Document.Print()
                                                     nPages = ctl.GetPreviewPageInfo().Length
                                                     p.Close()
                                                 End Sub), _
            onAcct(Sub(a) a.MdiParent.Close()))
        Assert.Equal(2, nPages)
    End Sub
End Class
