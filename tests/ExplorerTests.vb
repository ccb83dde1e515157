' Exercises users and accounts through the main window from start-up, asserting on the explorer
' tree, the open MDI windows, the ID and Transactions tables and per-user registry keys. makeDb
' seeds three users and clears all five test users' registry keys. run puts the trial cancel and
' View > Explorer before each test's steps. The helpers build steps for the login dialog and File
' > Open. treeMenu reaches the explorer's context menu by reflection, raising the tree's mouse-up
' and clicking the item from queued calls. explorer, accountForms and rows turn the tree, the
' windows and query results into strings that the assertions compare.
Imports System.Collections.Generic
Imports System.Reflection
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports BankStatement2._0
Imports Xunit

''' <summary>
''' The explorer, users and accounts, from the program's start: File > New and File > Open, the
''' explorer's menu (a right click on a node), logins, the notes, the View menu and the calendar.
''' exann owns Checking (TableID 1, opening balance 100, a transaction), shared with exben.
''' </summary>
Public Class ExplorerTests
    ''' <summary>
    ''' Keys of every name here are removed before each test, including exdan and exeve, which only
    ''' tests create.
    ''' </summary>
    Private Shared ReadOnly s_users() As String = {"exann", "exben", "excal", "exdan", "exeve"}

    Private Sub makeDb()
        TestDb.Make()
        For Each strUser As String In s_users
            ' With False, DeleteSubKeyTree skips an absent key instead of throwing, so a first run
            ' needs no keys.
            Registry.LocalMachine.DeleteSubKeyTree("SOFTWARE\Bank Statement\" & strUser, False)
        Next
        ' ID values are user, password, table ID, account name, child flag and opening balance,
        ' the order SELECT * returns in the tests. exben's row is a child of table 1, exann's
        ' Checking.
        TestDb.Execute("INSERT INTO ID VALUES ('exann', 'pa', 1, 'Checking', 0, 100)")
        TestDb.Execute("INSERT INTO ID VALUES ('exben', 'pb', 1, 'Checking (shared by exann)', 1, 100)")
        TestDb.Execute("INSERT INTO ID VALUES ('excal', 'pc', 2, 'Cash', 0, 5)")
        ' This is the one transaction that RemovingAnAccountAsASharedUserAndAsItsOwner counts: 1
        ' before the owner removes Checking and 0 after.
        TestDb.Execute("INSERT INTO Transactions VALUES (1, 1, ?, 1, '', 'Rent', 40, 0, '', '')", Today.ToShortDateString)
    End Sub

    ''' <summary>The program from its start to the main window with the explorer shown, then the steps.</summary>
    Private Sub run(ByVal ParamArray steps() As Object)
        Dim all As New List(Of TestDb.FormStep)
        all.Add(TestDb.CancelTrial())
        all.Add(TestDb.OnMain(Sub(f) TestDb.FindMenu(f, "View", "Explorer").PerformClick()))
        For Each objStep As Object In steps
            ' steps holds single FormStep values and FormStep arrays such as fileOpen returns. The
            ' array case is added by late binding through AddRange, so any other type fails at run
            ' time.
            If TypeOf objStep Is TestDb.FormStep Then all.Add(objStep) Else all.AddRange(objStep)
        Next
        TestDb.Run(all.ToArray)
    End Sub

    ''' <summary>
    ''' Fixes the action's type to MainForm so test lambdas can reach members such as
    ''' ActiveAccountForm.
    ''' </summary>
    Private Function onMain(ByVal act As Action(Of MainForm)) As TestDb.FormStep
        Return TestDb.OnMain(act)
    End Function

    ''' <summary>The login dialog: user (when typed), password, account (when chosen), Login.</summary>
    Private Function login(ByVal strUser As String, ByVal strPasswd As String, Optional ByVal strAcct As String = Nothing) As TestDb.FormStep
        Return TestDb.OnForm(Of LoginForm)(Sub(f)
                                               ' A disabled user box is left as the dialog set it,
                                               ' so the name passed is then unused.
                                               If TestDb.Find(f, "textUser").Enabled Then TestDb.Find(f, "textUser").Text = strUser
                                               TestDb.Find(f, "textPasswd").Text = strPasswd
                                               ' Nothing leaves the account box as the dialog set
                                               ' it.
                                               If Not strAcct Is Nothing Then TestDb.Find(f, "cboAcct").Text = strAcct
                                               TestDb.Click(f, "Login")
                                           End Sub)
    End Function

    Private Function fileOpen(ByVal strUser As String, ByVal strPasswd As String, ByVal strAcct As String) As TestDb.FormStep()
        ' Returns two steps as an array, which run flattens into its list.
        Return New TestDb.FormStep() {onMain(Sub(f) TestDb.FindMenu(f, "File", "Open").PerformClick()), login(strUser, strPasswd, strAcct)}
    End Function

    ''' <summary>
    ''' A right click on the explorer's node (a user, or a user and an account) as TreeBox.MouseUp
    ''' gets it, and a click on the item of the menu that it shows; the item must be enabled.
    ''' </summary>
    Private Sub treeMenu(ByVal f As MainForm, ByVal strItem As String, ByVal ParamArray path() As String)
        ' For a path not in the tree findNode returns Nothing, and node.Bounds below then throws,
        ' failing the test.
        Dim tree As TreeView = CType(TestDb.Find(f, "TreeBox"), TreeView)
        Dim node As TreeNode = findNode(tree, path)
        ' The menu comes from MainForm's non-public rClickMnuTree property, so the queued calls
        ' can close it and search its items.
        Dim cm As ContextMenu = GetType(MainForm).GetProperty("rClickMnuTree", BindingFlags.Instance Or BindingFlags.NonPublic).GetValue(f, Nothing)
        ' Closes the menu from inside its own message loop (Mono's ContextMenu.Show), then clicks
        ' the item once that loop has ended, as a click on the item does.
        f.BeginInvoke(New MethodInvoker(Sub()
                                            GetType(ContextMenu).GetMethod("Hide", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(cm, Nothing)
                                            f.BeginInvoke(New MethodInvoker(Sub() clickItem(cm, strItem)))
                                        End Sub))
        ' The queued calls are posted before OnMouseUp because showing the menu does not return
        ' until the menu's loop ends. Invoking OnMouseUp with the right button at a point 2 pixels
        ' inside the node's bounds reaches the handler that a right click would.
        GetType(Control).GetMethod("OnMouseUp", BindingFlags.Instance Or BindingFlags.NonPublic).Invoke(tree, _
            New Object() {New MouseEventArgs(MouseButtons.Right, 1, node.Bounds.X + 2, node.Bounds.Y + 2, 0)})
    End Sub

    Private Sub clickItem(ByVal cm As ContextMenu, ByVal strItem As String)
        For Each item As MenuItem In cm.MenuItems
            ' " ..." is removed from item texts, so an item shown as "X ..." matches "X".
            If item.Text.Replace(" ...", "") = strItem Then
                ' A disabled item, or no match at all, throws instead of being skipped.
                If Not item.Enabled Then Throw New InvalidOperationException(strItem & " is disabled")
                item.PerformClick()
                Exit Sub
            End If
        Next
        Throw New ArgumentException("No menu item " & strItem)
    End Sub

    ''' <summary>
    ''' Each name is matched among the children of the node found so far, starting at the roots.
    ''' With equal texts the last match wins, and a missing level or an empty path returns Nothing.
    ''' </summary>
    Private Function findNode(ByVal tree As TreeView, ByVal path() As String) As TreeNode
        Dim nodes As TreeNodeCollection = tree.Nodes
        Dim found As TreeNode = Nothing
        For Each strText As String In path
            found = Nothing
            For Each node As TreeNode In nodes
                If node.Text = strText Then found = node
            Next
            If found Is Nothing Then Return Nothing
            nodes = found.Nodes
        Next
        Return found
    End Function

    ''' <summary>"user: account, account; user: ..." as the explorer shows them.</summary>
    Private Function explorer(ByVal f As MainForm) As String
        ' A user node with no account nodes still yields "user: " with nothing after the colon.
        Dim s As New List(Of String)
        For Each userNode As TreeNode In CType(TestDb.Find(f, "TreeBox"), TreeView).Nodes
            Dim accts As New List(Of String)
            For Each acctNode As TreeNode In userNode.Nodes
                accts.Add(acctNode.Text)
            Next
            s.Add(userNode.Text & ": " & String.Join(", ", accts.ToArray))
        Next
        Return String.Join("; ", s.ToArray)
    End Function

    Private Function accountForms(ByVal f As MainForm) As String
        Dim s As New List(Of String)
        For Each frm As Form In f.MdiChildren
            ' Disposed children are skipped so closed windows do not count; with no windows the
            ' result is "".
            If Not frm.IsDisposed Then s.Add(frm.Text)
        Next
        Return String.Join(", ", s.ToArray)
    End Function

    Private Function rows(ByVal sql As String) As String
        Dim s As New List(Of String)
        ' Uses the program's own BSHelperModule.openConnection. Each column goes through CStr,
        ' columns are joined by "|" and rows by "; ", so no rows gives "".
        Using conn As Odbc.OdbcConnection = BSHelperModule.openConnection(), cmd As New Odbc.OdbcCommand(sql, conn)
            Dim reader As Odbc.OdbcDataReader = cmd.ExecuteReader()
            While reader.Read()
                Dim cols As New List(Of String)
                For i As Integer = 0 To reader.FieldCount - 1
                    cols.Add(CStr(reader(i)))
                Next
                s.Add(String.Join("|", cols.ToArray))
            End While
        End Using
        Return String.Join("; ", s.ToArray)
    End Function

    <Fact>
    Public Sub FileNewWritesTheAccountAndShowsItInTheExplorer()
        makeDb()
        ' strAfterLogout starts as "?" so a final "" can only come from the last step having run.
        Dim strTree As String = "", strWindows As String = "", strAfterLogout As String = "?"
        run(onMain(Sub(f) TestDb.FindMenu(f, "File", "New").PerformClick()), _
            TestDb.OnForm(Of NewAccountForm)(Sub(f)
                                                 TestDb.Find(f, "textUser").Text = "exdan"
                                                 TestDb.Find(f, "textPasswd").Text = "pd"
                                                 TestDb.Find(f, "textRePasswd").Text = "pd"
                                                 TestDb.Find(f, "textAcctName").Text = "Visa"
                                                 ' The negative opening balance is stored as typed,
                                                 ' -25.5.
                                                 TestDb.Find(f, "textBalance").Text = "-25.5"
                                                 TestDb.Click(f, "Accept")
                                             End Sub), _
            onMain(Sub(f)
                       strTree = explorer(f)
                       strWindows = accountForms(f)
                       ' The new user is logged in: Logout is offered and closes the window
                       treeMenu(f, "Logout", "exdan")
                   End Sub), _
            onMain(Sub(f)
                       strAfterLogout = accountForms(f)
                       f.Close()
                   End Sub))

        ' exdan gets table ID 3, after the seeded 1 and 2, and Child 0 as owner.
        Assert.Equal("exdan|pd|3|Visa|0|-25.5", rows("SELECT * FROM ID WHERE [UserName] = 'exdan'"))
        Assert.Equal("exann: Checking; exben: Checking (shared by exann); excal: Cash; exdan: Visa", strTree)
        Assert.Equal("Account: Visa (exdan)", strWindows)
        Assert.Equal("", strAfterLogout)
        ' makeDb removed any earlier exdan key, so NumDays comes from this run's File > New.
        Assert.Equal(30, Registry.LocalMachine.OpenSubKey("SOFTWARE\Bank Statement\exdan").GetValue("NumDays"))
    End Sub

    <Fact>
    Public Sub AddAccountGivesTheUserASecondAccountAndRefusesANameTaken()
        makeDb()
        Dim strTree As String = ""
        ' Add Account on a user's node is followed by that user's login before the form appears.
        run(onMain(Sub(f) treeMenu(f, "Add Account", "exann")), _
            login("exann", "pa"), _
            TestDb.OnForm(Of AddAccountForm)(Sub(f)
                                                 ' "checking" differs from Checking only in case and
                                                 ' is still refused with Error, after which the same
                                                 ' form is shown again.
                                                 TestDb.Find(f, "textAcctName").Text = "checking"
                                                 TestDb.Find(f, "textBalance").Text = "10"
                                                 TestDb.Click(f, "Accept")
                                             End Sub), _
            TestDb.Answer("Error", "OK"), _
            TestDb.OnForm(Of AddAccountForm)(Sub(f)
                                                 ' Only the name is retyped, so the Savings row gets
                                                 ' the balance 10 typed on the refused attempt, and
                                                 ' table ID 3.
                                                 TestDb.Find(f, "textAcctName").Text = "Savings"
                                                 TestDb.Click(f, "Accept")
                                             End Sub), _
            onMain(Sub(f)
                       strTree = explorer(f)
                       f.Close()
                   End Sub))

        Assert.Equal("exann|pa|3|Savings|0|10", rows("SELECT * FROM ID WHERE [AcctName] = 'Savings'"))
        Assert.StartsWith("exann: Checking, Savings;", strTree)
    End Sub

    <Fact>
    Public Sub LoginRefusesAWrongPasswordAndAnUnknownUserAndStaysOpen()
        makeDb()
        Dim strWindows As String = ""
        ' A wrong password and an unknown user each bring an Error message, after which the login
        ' dialog is answered again.
        run(onMain(Sub(f) TestDb.FindMenu(f, "File", "Open").PerformClick()), _
            login("exann", "wrong", "Checking"), _
            TestDb.Answer("Error", "OK"), _
            login("nobody", "pa", "Checking"), _
            TestDb.Answer("Error", "OK"), _
            login("EXANN", "pa", "Checking"), _
            onMain(Sub(f)
                       strWindows = accountForms(f)
                       f.Close()
                   End Sub))

        ' The user name is taken as the ID table holds it.
        Assert.Equal("Account: Checking (exann)", strWindows)
    End Sub

    <Fact>
    Public Sub AnAccountOpenUnderAnotherUserIsNotOpenedAgain()
        makeDb()
        Dim strWindows As String = ""
        ' exben's shared account and exann's Checking are both table 1, so opening the latter is
        ' refused with Error and only exben's window stays.
        run(fileOpen("exben", "pb", "Checking (shared by exann)"), _
            onMain(Sub(f) treeMenu(f, "Open Account Window", "exann", "Checking")), _
            TestDb.Answer("Error", "OK"), _
            onMain(Sub(f)
                       strWindows = accountForms(f)
                       f.Close()
                   End Sub))

        Assert.Equal("Account: Checking (shared by exann) (exben)", strWindows)
    End Sub

    <Fact>
    Public Sub RenamingAnAccountRenamesItsSharedRows()
        makeDb()
        Dim strTree As String = ""
        run(onMain(Sub(f) treeMenu(f, "Change Account Name", "exann", "Checking")), _
            login("exann", "pa"), _
            New TestDb.FormStep("rename", Function(f) f.Text = "Change Account Name", _
                                Sub(f)
                                    ' The rename dialog is matched by its title, not a form type,
                                    ' and every TextBox on it gets "Main".
                                    For Each ctl As Control In f.Controls
                                        If TypeOf ctl Is TextBox Then ctl.Text = "Main"
                                    Next
                                    TestDb.Click(f, "OK")
                                End Sub, True), _
            onMain(Sub(f)
                       strTree = explorer(f)
                       f.Close()
                   End Sub))

        ' Renaming the owner's account renames the shared row too, keeping the " (shared by
        ' exann)" suffix and each Child value.
        Assert.Equal("exann|Main|0; exben|Main (shared by exann)|1", rows("SELECT [UserName], [AcctName], [Child] FROM ID WHERE [TableID] = 1"))
        Assert.StartsWith("exann: Main; exben: Main (shared by exann);", strTree)
    End Sub

    <Fact>
    Public Sub AddRemoveUsersSharesWithAnExistingAndANewUserAndRemovesOne()
        makeDb()
        Dim strTree As String = ""
        run(onMain(Sub(f) treeMenu(f, "Add / Remove Users", "exann", "Checking")), _
            login("exann", "pa"), _
            TestDb.OnForm(Of UserForm)(Sub(f)
                                           ' excal is an existing user and keeps its own password.
                                           ' optNew then adds the new user exeve with password pe,
                                           ' and exben is selected and removed before Accept.
                                           TestDb.Find(f, "cboUser").Text = "excal"
                                           TestDb.Click(f, "Add User")
                                           CType(TestDb.Find(f, "optNew"), RadioButton).PerformClick()
                                           TestDb.Find(f, "textUser").Text = "exeve"
                                           TestDb.Find(f, "textPasswd").Text = "pe"
                                           TestDb.Click(f, "Add User")
                                           CType(TestDb.Find(f, "lboUser"), ListBox).SelectedItem = "exben"
                                           TestDb.Find(f, "buttRemove").Enabled = True
                                           TestDb.Click(f, "Remove User")
                                           TestDb.Click(f, "Accept")
                                       End Sub), _
            onMain(Sub(f)
                       strTree = explorer(f)
                       f.Close()
                   End Sub))

        ' Shared users get Child 1. excal now shows Cash and the shared Checking, exeve only the
        ' shared one, and exben is gone from table 1 and the tree.
        Assert.Equal("exann|pa|0; excal|pc|1; exeve|pe|1", rows("SELECT [UserName], [password], [Child] FROM ID WHERE [TableID] = 1 ORDER BY [UserName]"))
        Assert.Equal("exann: Checking; excal: Cash, Checking (shared by exann); exeve: Checking (shared by exann)", strTree)
        ' Adding exeve as a new user creates the registry key that makeDb had removed.
        Assert.NotNull(Registry.LocalMachine.OpenSubKey("SOFTWARE\Bank Statement\exeve"))
    End Sub

    <Fact>
    Public Sub ToolsAddRemoveUsersActsOnTheActiveWindowOnly()
        makeDb()
        Dim bOffered As Boolean = True, strAcct As String = "", strShared As String = ""
        run(onMain(Sub(f)
                       ' With no account window open, Tools > Add / Remove Users is disabled.
                       bOffered = TestDb.FindMenu(f, "Tools", "Add / Remove Users").Enabled
                       ' A right click on a user node leaves no account node selected
                       treeMenu(f, "Expand", "excal")
                   End Sub), _
            fileOpen("exann", "pa", "Checking"), _
            onMain(Sub(f) TestDb.FindMenu(f, "Tools", "Add / Remove Users").PerformClick()), _
            TestDb.OnForm(Of UserForm)(Sub(f)
                                           ' With exann's Checking as the active window, the
                                           ' dialog shows that account and lists its shared user
                                           ' exben.
                                           strAcct = TestDb.Find(f, "textAcct").Text
                                           strShared = String.Join(", ", CType(TestDb.Find(f, "lboUser"), ListBox).Items.Cast(Of String).ToArray)
                                           f.Close()
                                       End Sub), _
            onMain(Sub(f) f.Close()))

        Assert.False(bOffered)
        Assert.Equal("Checking", strAcct)
        Assert.Equal("exben", strShared)
    End Sub

    <Fact>
    Public Sub PasswordChangeRefusesAWrongCurrentPassword()
        makeDb()
        ' No login step comes between the tree menu and PassChangeForm.
        run(onMain(Sub(f) treeMenu(f, "Change Password", "exann")), _
            TestDb.OnForm(Of PassChangeForm)(Sub(f)
                                                 TestDb.Find(f, "textCurPasswd").Text = "wrong"
                                                 TestDb.Find(f, "textPasswd").Text = "new"
                                                 TestDb.Find(f, "textRePasswd").Text = "new"
                                                 TestDb.Click(f, "Accept")
                                             End Sub), _
            TestDb.Answer("Invalid Password", "OK"), _
            TestDb.OnForm(Of PassChangeForm)(Sub(f)
                                                 ' After Invalid Password the form is shown again
                                                 ' with the new password fields as typed, so only the
                                                 ' current one is retyped.
                                                 TestDb.Find(f, "textCurPasswd").Text = "pa"
                                                 TestDb.Click(f, "Accept")
                                             End Sub), _
            TestDb.Answer("Successful", "OK"), _
            onMain(Sub(f) f.Close()))

        ' The new password replaces pa in exann's ID row.
        Assert.Equal("new", rows("SELECT [password] FROM ID WHERE [UserName] = 'exann'"))
    End Sub

    <Fact>
    Public Sub RemovingAnAccountAsASharedUserAndAsItsOwner()
        makeDb()
        Dim strAfterShared As String = "", strWindows As String = "", strTree As String = ""
        ' exben's removal is confirmed and then asks for exben's login. strAfterShared captures
        ' table 1's users and the transaction count, joined by a space. exann's removal has no
        ' login step, as exann is logged in through File > Open.
        run(onMain(Sub(f) treeMenu(f, "Remove Account", "exben", "Checking (shared by exann)")), _
            TestDb.Answer("Remove Account", "Yes"), _
            login("exben", "pb"), _
            onMain(Sub(f) strAfterShared = rows("SELECT [UserName] FROM ID WHERE [TableID] = 1") & " " & rows("SELECT COUNT(*) FROM Transactions")), _
            fileOpen("exann", "pa", "Checking"), _
            onMain(Sub(f) treeMenu(f, "Remove Account", "exann", "Checking")), _
            TestDb.Answer("Remove Account", "Yes"), _
            onMain(Sub(f)
                       strWindows = accountForms(f)
                       strTree = explorer(f)
                       f.Close()
                   End Sub))

        ' A shared user removes only their own access; the owner removes the account with its transactions.
        Assert.Equal("exann 1", strAfterShared)
        ' With no rows left for table 1, rows gives "", so the expected text is " 0".
        Assert.Equal(" 0", rows("SELECT [UserName] FROM ID WHERE [TableID] = 1") & " " & rows("SELECT COUNT(*) FROM Transactions"))
        Assert.Equal("", strWindows)
        ' Users left with no account no longer appear in the tree.
        Assert.Equal("excal: Cash", strTree)
    End Sub

    <Fact>
    Public Sub LogoutClosesTheUsersWindowsAndAsksForTheLoginAgain()
        makeDb()
        Dim strWindows As String = "", bActive As Boolean = True
        ' Logout on exann's node closes exann's window. Opening the same account again then brings
        ' up the login dialog, which is cancelled.
        run(fileOpen("exann", "pa", "Checking"), _
            onMain(Sub(f) treeMenu(f, "Logout", "exann")), _
            onMain(Sub(f)
                       strWindows = accountForms(f)
                       ' Read in a later step than the logout, once the logout's handling is done.
                       bActive = Not f.ActiveAccountForm Is Nothing
                       treeMenu(f, "Open Account Window", "exann", "Checking")
                   End Sub), _
            TestDb.OnForm(Of LoginForm)(Sub(f) TestDb.Click(f, "Cancel")), _
            onMain(Sub(f) f.Close()))

        Assert.Equal("", strWindows)
        Assert.False(bActive)
    End Sub

    <Fact>
    Public Sub NotesAreKeptForTheUserOfTheActiveWindow()
        makeDb()
        Dim strCal As String = Nothing, strAnnAgain As String = Nothing
        ' Notes is switched on first, and each fileOpen makes its account window the active one.
        run(onMain(Sub(f) TestDb.FindMenu(f, "View", "Notes").PerformClick()), _
            fileOpen("exann", "pa", "Checking"), _
            onMain(Sub(f) TestDb.Find(f, "NoteBox").Text = "pay rent"), _
            fileOpen("excal", "pc", "Cash"), _
            onMain(Sub(f)
                       strCal = TestDb.Find(f, "NoteBox").Text
                       For Each frm As Form In f.MdiChildren
                           ' The window is activated in this step and the note is read in the
                           ' next, after the activation has been handled.
                           If frm.Text = "Account: Checking (exann)" Then frm.Activate()
                       Next
                   End Sub), _
            onMain(Sub(f)
                       strAnnAgain = TestDb.Find(f, "NoteBox").Text
                       f.Close()
                   End Sub))

        Assert.Equal("pay rent", Registry.LocalMachine.OpenSubKey("SOFTWARE\Bank Statement\exann").GetValue("Notes"))
        ' excal has no stored note, so NoteBox is empty while excal's window is active.
        Assert.Equal("", strCal)
        Assert.Equal("pay rent", strAnnAgain)
    End Sub

    <Fact>
    Public Sub ViewMenuAndCloseButtonsLayOutTheLeftPanel()
        makeDb()
        Dim layout As New List(Of String)
        run(onMain(Sub(f)
                       Dim panel As Control = TestDb.Find(f, "MainPanel"), tree As Control = TestDb.Find(f, "TreeBox"), notes As Control = TestDb.Find(f, "NoteBox")
                       ' show records the panel, tree and notes Visible flags as one
                       ' space-separated triple.
                       Dim show As Action = Sub() layout.Add(panel.Visible & " " & tree.Visible & " " & notes.Visible)
                       show()
                       TestDb.FindMenu(f, "View", "Notes").PerformClick()
                       show()
                       ' CInt rounds the 3/5 share; a height of 503 gives 301.8, so 302.
                       layout.Add(CStr(tree.Height = CInt(f.Height * 3 / 5)))
                       CType(TestDb.Find(f, "buttCloseExplorer"), Button).PerformClick()
                       show()
                       CType(TestDb.Find(f, "buttClosePanel"), Button).PerformClick()
                       ' Closing the panel also unchecks both View items.
                       layout.Add(panel.Visible & " " & TestDb.FindMenu(f, "View", "Explorer").Checked & " " & TestDb.FindMenu(f, "View", "Notes").Checked)
                       f.Close()
                   End Sub))

        ' Explorer alone; both (the tree takes 3/5 of the height); notes alone; the panel closed.
        Assert.Equal("True True False, True True True, True, True False True, False False False", String.Join(", ", layout.ToArray))
    End Sub

    <Fact>
    Public Sub CalendarClosedFromItsWindowResetsItsButtonAndMenu()
        makeDb()
        Dim bPushed As Boolean, bChecked As Boolean
        run(onMain(Sub(f) TestDb.FindMenu(f, "Tools", "Calendar").PerformClick()), _
            TestDb.OnForm(Of CalendarForm)(Sub(c)
                                               ' The calendar is owned by the main window, reached
                                               ' here through Owner.
                                               Dim f As MainForm = c.Owner
                                               ' bPushed ends True only if the toolbar button was
                                               ' pushed while the calendar was open and released
                                               ' after Close.
                                               bPushed = CType(TestDb.Find(f, "ToolBar1"), ToolBar).Buttons(20).Pushed
                                               c.Close()
                                               bPushed = bPushed And Not CType(TestDb.Find(f, "ToolBar1"), ToolBar).Buttons(20).Pushed
                                               ' Closing from the calendar's own window also
                                               ' unchecks Tools > Calendar.
                                               bChecked = TestDb.FindMenu(f, "Tools", "Calendar").Checked
                                               f.Close()
                                           End Sub))

        Assert.True(bPushed)
        Assert.False(bChecked)
    End Sub
End Class
