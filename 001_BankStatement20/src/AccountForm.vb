''' <summary>
''' The MDI child that shows one account's statement. Transaction 0 of the list is the opening
''' balance (ID.BeginBal); the others are the rows of the Transactions table for the TableID.
''' </summary>
Public Class AccountForm
    Inherits System.Windows.Forms.Form

    ' What an undo entry did. Undoing an add is a delete and the reverse; a move swaps the
    ' entries at nIndex - 1 and nIndex, so doing it again undoes it.
    Private Enum UndoAction
        eAdd
        eDelete
        eEdit
        eMove
    End Enum

    ''' <summary>
    ''' One entry of the undo and redo stacks. The same object moves between the two stacks
    ''' unchanged, because applyAction only reads it and uses bUndo to run it either way.
    ''' </summary>
    Private Class UndoItem
        Public eAction As UndoAction
        Public nIndex As Integer
        Public transactions As LinkedList 'eAdd and eDelete: the transactions from nIndex on
        Public oldTrans As Transaction 'eEdit
        ''' <summary>
        ''' The transaction an edit put in place of oldTrans, taken from the first entry of
        ''' TransForm's list.
        ''' </summary>
        Public newTrans As Transaction
    End Class

    Private m_MainFrm As MainForm
    Private m_sUser As String
    Private m_sAcct As String
    Private m_nTableID As Integer
    Private m_dBeginBal As Double 'BeginBal as read or last saved
    Private m_UserObject As clsUser
    ''' <summary>
    ''' Position 0 holds the opening balance and the others follow in ListIndex order. After each
    ''' populateList, that position is what TransactionListIndex records.
    ''' </summary>
    Private m_TransList As New TransactionList
    ''' <summary>
    ''' doAction and redo push onto this stack. undo hands the popped entry to m_RedoStack, and any
    ''' new action replaces m_RedoStack with an empty stack.
    ''' </summary>
    Private m_UndoStack As New ADT.Stack
    Private m_RedoStack As New ADT.Stack
    ''' <summary>
    ''' Set by every applyAction and cleared only when saveToDatabase gets through every statement.
    ''' The Closing handler asks to save only while it is True.
    ''' </summary>
    Private m_bChanged As Boolean
    ''' <summary>
    ''' The last text searched for, offered again as the InputBox default.
    ''' </summary>
    Private m_sFind As String = ""
    ''' <summary>
    ''' Next list row to print. It carries across PrintPage calls, so each page starts where the
    ''' last one stopped.
    ''' </summary>
    Private m_nPrintRow As Integer

    Public Sub New(ByVal mainFrm As MainForm, ByVal strUser As String, ByVal strAcct As String)
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        m_MainFrm = mainFrm
        m_sUser = strUser
        m_sAcct = strAcct
        m_UserObject = New clsUser
        m_UserObject.UserName = strUser
        Me.Text = "Account: " & strAcct & " (" & strUser & ")"

        ' The list must be loaded before populateList draws it and numbers each transaction.
        loadFromDatabase()
        populateList()
    End Sub

    Public ReadOnly Property UserName() As String
        Get
            Return m_sUser
        End Get
    End Property

    Public Property AccountName() As String
        Get
            Return m_sAcct
        End Get
        Set(ByVal Value As String)
            m_sAcct = Value
        End Set
    End Property

    Public ReadOnly Property AccountID() As Integer
        Get
            Return m_nTableID
        End Get
    End Property

    Public ReadOnly Property UserObject() As clsUser
        Get
            Return m_UserObject
        End Get
    End Property

    Public ReadOnly Property TransactionList() As TransactionList
        Get
            Return m_TransList
        End Get
    End Property

    ''' <summary>
    ''' The transaction of the selected row, or Nothing.
    ''' </summary>
    Public ReadOnly Property SelectedTransaction() As Transaction
        Get
            If lstTrans.SelectedIndices.Count = 0 Then Return Nothing
            Return rowToTrans(lstTrans.SelectedIndices(0))
        End Get
    End Property

    Private Sub loadFromDatabase()
        Dim trans As Transaction
        ' With no matching ID row the method leaves before the opening balance is added, so the
        ' list stays empty and the TableID keeps its default of 0.
        Dim dtrReader As Odbc.OdbcDataReader = readQuery("SELECT [TableID], [BeginBal] FROM [ID] WHERE [UserName] = ? AND [AcctName] = ?", m_sUser, m_sAcct)
        If noReader(dtrReader) Then Exit Sub
        dtrReader.Read()
        m_nTableID = dtrReader("TableID")
        m_dBeginBal = dtrReader("BeginBal")
        dtrReader.Close()

        ' The opening balance is the first entry, with only description, amount, balance and
        ' status set; it is drawn with an empty date cell.
        trans = New Transaction
        With trans
            .Description = "Beginning Balance"
            .Amount = m_dBeginBal
            .Balance = m_dBeginBal
            .Status = stringToStatus("None")
        End With
        m_TransList.add(trans)

        ' ORDER BY ListIndex brings back the order saveToDatabase wrote, since those indexes are
        ' the list positions.
        dtrReader = readQuery("SELECT * FROM [Transactions] WHERE [TableID] = ? ORDER BY [ListIndex]", m_nTableID)
        If noReader(dtrReader) Then Exit Sub
        Do While dtrReader.Read()
            trans = New Transaction
            With trans
                .TransactionDate = dtrReader("TransDate")
                .TransactionType = dtrReader("TransType")
                .CheckNumber = dtrReader("CheckNum")
                .Description = dtrReader("Description")
                .Amount = dtrReader("Amount")
                .Status = dtrReader("Status")
                .Notes = dtrReader("Notes")
                .DepositSymbol = dtrReader("DepositSymbol")
            End With
            ' add works out the balance from the one before
            m_TransList.add(trans)
        Loop
        dtrReader.Close()
    End Sub

    ''' <summary>
    ''' Writes the account's transactions in place of those stored, and a changed opening balance
    ''' into every ID row of the account.
    ''' </summary>
    Public Sub saveToDatabase()
        Dim i As Integer, trans As Transaction
        ' Every stored row of the account goes first and the list is written back whole. An insert
        ' that fails leaves with m_bChanged still True, so the Closing handler treats the save as
        ' not done.
        If Not nonQuery("DELETE FROM [Transactions] WHERE [TableID] = ?", m_nTableID) Then Exit Sub
        ' Starts at 1 because position 0, the opening balance, lives in the ID table. i becomes
        ' ListIndex, so a list of four entries gives rows 1 to 3.
        For i = 1 To m_TransList.size - 1
            trans = m_TransList.getTransaction(i)
            With trans
                If Not nonQuery("INSERT INTO [Transactions] ([TableID], [ListIndex], [TransDate], [TransType], [CheckNum], [Description], [Amount], [Status], [Notes], [DepositSymbol]) VALUES (?, ?, ?, ?, ?, ?, ?, ?, ?, ?)", _
                                m_nTableID, i, .TransactionDate.ToShortDateString, CInt(.TransactionType), .CheckNumber, .Description, .Amount, CInt(.Status), .Notes, .DepositSymbol) Then Exit Sub
            End With
        Next
        ' The opening balance is written only when its amount differs from the one last read or
        ' saved. m_dBeginBal follows it only after the UPDATE succeeds.
        trans = m_TransList.getTransaction(0)
        If trans.Amount <> m_dBeginBal Then
            If Not nonQuery("UPDATE [ID] SET [BeginBal] = ? WHERE [TableID] = ?", trans.Amount, m_nTableID) Then Exit Sub
            m_dBeginBal = trans.Amount
        End If
        m_bChanged = False
    End Sub

    ''' <summary>
    ''' Fills the list with the transactions inside the user's view option, in the account font and
    ''' colour. The opening balance is always shown. ViewIndex is the row, or -1 when not shown.
    ''' </summary>
    Public Sub populateList()
        Dim i As Integer, trans As Transaction, item As ListViewItem
        ' Full range by default, so view option 0, or any code not handled below, shows every
        ' transaction.
        Dim dateFrom As Date = Date.MinValue, dateTo As Date = Date.MaxValue
        Dim bStatusBC As Boolean

        With m_UserObject
            ' PrefForm's codes: 0 all, 1 range, 2 one month, 3 two months, 4 six months, 5 last N days
            Select Case .ViewOption
                Case 1
                    ' Both range ends are cut to the date and compared inclusively, so a
                    ' transaction on EndDate is still shown.
                    dateFrom = .BeginDate.Date
                    dateTo = .EndDate.Date
                Case 2
                    dateFrom = Today.AddMonths(-1)
                Case 3
                    dateFrom = Today.AddMonths(-2)
                Case 4
                    dateFrom = Today.AddMonths(-6)
                Case 5
                    ' With NumDays 30 the view starts 30 days before today. For options 2 to 5
                    ' dateTo stays at MaxValue, so later-dated entries show too.
                    dateFrom = Today.AddDays(-.NumDays)
            End Select
            lstTrans.Font = .AccountFont
            lstTrans.ForeColor = .AccountColor
            bStatusBC = .StatusBC
        End With

        lstTrans.BeginUpdate()
        lstTrans.Items.Clear()
        For i = 0 To m_TransList.size - 1
            trans = m_TransList.getTransaction(i)
            ' Every transaction is renumbered and hidden first. The edit, delete and move code
            ' reads TransactionListIndex and rowToTrans reads ViewIndex, so both are only right
            ' once this loop has run after a change.
            trans.TransactionListIndex = i
            trans.ViewIndex = -1
            If i = 0 Or (trans.TransactionDate.Date >= dateFrom And trans.TransactionDate.Date <= dateTo) Then
                If i = 0 Then
                    item = New ListViewItem("")
                Else
                    item = New ListViewItem(trans.TransactionDate.ToShortDateString)
                End If
                With item.SubItems
                    .Add(typeToString(trans.TransactionType))
                    .Add(trans.CheckNumber)
                    .Add(trans.Description)
                    .Add(trans.amtToString)
                    .Add(trans.balToString)
                    .Add(statusToString(trans.Status))
                End With
                If bStatusBC Then
                    Select Case trans.Status
                        Case stringToStatus("Pending")
                            item.BackColor = Color.LightYellow
                        Case stringToStatus("Cleared")
                            item.BackColor = Color.LightGreen
                    End Select
                End If
                ' Items.Count before the Add is the row this item is about to take.
                trans.ViewIndex = lstTrans.Items.Count
                lstTrans.Items.Add(item)
            End If
        Next
        lstTrans.EndUpdate()
    End Sub

    ''' <summary>
    ''' Linear search on ViewIndex. A row not drawn by the last populateList gives Nothing.
    ''' </summary>
    Private Function rowToTrans(ByVal nRow As Integer) As Transaction
        Dim i As Integer
        For i = 0 To m_TransList.size - 1
            If m_TransList.getTransaction(i).ViewIndex = nRow Then Return m_TransList.getTransaction(i)
        Next
        Return Nothing
    End Function

    Private Sub selectTrans(ByVal trans As Transaction)
        ' Transactions filtered out of the view cannot be selected.
        If trans Is Nothing OrElse trans.ViewIndex < 0 Then Exit Sub
        lstTrans.Items(trans.ViewIndex).Selected = True
        lstTrans.Items(trans.ViewIndex).EnsureVisible()
    End Sub

    ''' <summary>
    ''' Opens TransForm. On Accept: in add mode every transaction gathered is added at the end,
    ''' an edit puts the new transaction in place of trans, an insert puts it at nIndex.
    ''' </summary>
    Public Sub addTransaction(ByVal eType As TransType, ByVal trans As Transaction, ByVal bEdit As Boolean, ByVal bInsert As Boolean, ByVal nIndex As Integer)
        Dim frmTrans As New TransForm
        Dim item As New UndoItem
        frmTrans.init(m_UserObject, m_TransList, eType, bEdit, trans, bInsert)
        frmTrans.ShowDialog()
        If Not frmTrans.Successful Then : frmTrans.Dispose() : Exit Sub : End If

        If bEdit Then
            item.eAction = UndoAction.eEdit
            ' nIndex is the edited transaction's position in the list.
            item.nIndex = trans.TransactionListIndex
            item.oldTrans = trans
            item.newTrans = frmTrans.TransactionList.getData(0)
        Else
            item.eAction = UndoAction.eAdd
            ' Without insert the new transactions go after the last one: with 5 entries they take
            ' positions 5, 6 and on.
            item.nIndex = IIf(bInsert, nIndex, m_TransList.size)
            item.transactions = frmTrans.TransactionList
        End If
        frmTrans.Dispose()
        doAction(item)
    End Sub

    Public Sub deleteTrans()
        Dim trans As Transaction = SelectedTransaction
        ' Position 0, the opening balance, is never deleted.
        If trans Is Nothing OrElse trans.TransactionListIndex = 0 Then Exit Sub
        Dim item As New UndoItem
        item.eAction = UndoAction.eDelete
        item.nIndex = trans.TransactionListIndex
        item.transactions = New LinkedList
        item.transactions.add(trans)
        doAction(item)
    End Sub

    Public Sub moveTransUp()
        Dim trans As Transaction = SelectedTransaction
        ' Index 1 would swap with the opening balance, so only index 2 and above move up. A move
        ' with nIndex n puts the entry at n in front of the one at n - 1.
        If trans Is Nothing OrElse trans.TransactionListIndex < 2 Then Exit Sub
        Dim item As New UndoItem
        item.eAction = UndoAction.eMove
        item.nIndex = trans.TransactionListIndex
        doAction(item)
    End Sub

    Public Sub moveTransDown()
        Dim trans As Transaction = SelectedTransaction
        If trans Is Nothing OrElse trans.TransactionListIndex = 0 OrElse trans.TransactionListIndex = m_TransList.size - 1 Then Exit Sub
        Dim item As New UndoItem
        item.eAction = UndoAction.eMove
        ' Moving down is the following entry moving up. With the selection at 3, nIndex 4 moves
        ' entry 4 to position 3, and the selection to 4.
        item.nIndex = trans.TransactionListIndex + 1
        doAction(item)
        ' applyAction selects the entry that moved up, so the transaction that moved down is
        ' selected here as well.
        selectTrans(trans)
    End Sub

    Public Sub undo()
        If m_UndoStack.isEmpty Then Exit Sub
        Dim item As UndoItem = m_UndoStack.pop()
        ' The undone entry goes to the redo stack as it is, and redo runs it forward again.
        selectTrans(applyAction(item, True))
        m_RedoStack.push(item)
    End Sub

    Public Sub redo()
        If m_RedoStack.isEmpty Then Exit Sub
        Dim item As UndoItem = m_RedoStack.pop()
        selectTrans(applyAction(item, False))
        m_UndoStack.push(item)
    End Sub

    ' A new action empties the redo stack
    Private Sub doAction(ByVal item As UndoItem)
        selectTrans(applyAction(item, False))
        m_UndoStack.push(item)
        m_RedoStack = New ADT.Stack
    End Sub

    ''' <summary>
    ''' Does item, or with bUndo its reverse, redraws the list and gives the transaction to select.
    ''' </summary>
    Private Function applyAction(ByVal item As UndoItem, ByVal bUndo As Boolean) As Transaction
        Dim i As Integer, trans As Transaction = Nothing
        With item
            Select Case .eAction
                Case UndoAction.eEdit
                    trans = IIf(bUndo, .oldTrans, .newTrans)
                    m_TransList.modify(.nIndex, trans)
                Case UndoAction.eMove
                    ' A move ignores bUndo, since swapping the same pair again restores it.
                    trans = m_TransList.getTransaction(.nIndex)
                    m_TransList.remove(.nIndex)
                    m_TransList.add(.nIndex - 1, trans)
                Case Else
                    ' Inserts when adding forward or undoing a delete, and removes when deleting
                    ' forward or undoing an add. For example, eDelete with bUndo True gives False
                    ' <> True, so the deleted entry is put back at nIndex.
                    If (.eAction = UndoAction.eAdd) <> bUndo Then
                        For i = 0 To .transactions.size - 1
                            trans = .transactions.getData(i)
                            ' nIndex + i keeps the gathered transactions in their order, and the
                            ' last one inserted is the one selected.
                            m_TransList.add(.nIndex + i, trans)
                        Next
                    Else
                        For i = 1 To .transactions.size
                            ' Removing at nIndex each time takes the run from nIndex on, as many
                            ' entries as the item holds, because each next entry slides down into
                            ' that position.
                            m_TransList.remove(.nIndex)
                        Next
                    End If
            End Select
        End With
        m_bChanged = True
        ' The redraw renumbers every transaction, and the next action's indexes rely on that.
        populateList()
        ' After a removal trans is still Nothing, so nothing is selected.
        Return trans
    End Function

    ''' <summary>
    ''' PrefForm on the user's settings; Accept stores them and the list is drawn again.
    ''' </summary>
    Public Sub getViewPrefs()
        Dim frmPref As New PrefForm
        frmPref.init(m_UserObject, m_UserObject.ViewOption)
        ' init checks the option without setting it
        frmPref.OptionValue = m_UserObject.ViewOption
        frmPref.ShowDialog()
        If frmPref.Successful Then
            With m_UserObject
                .ViewOption = frmPref.OptionValue
                ' The range dates are stored only for option 1 and the day count only for option
                ' 5, so the other options keep the earlier values.
                If frmPref.OptionValue = 1 Then
                    .BeginDate = frmPref.BeginDate
                    .EndDate = frmPref.EndDate
                End If
                If frmPref.OptionValue = 5 Then .NumDays = CInt(frmPref.textDays.Text)
                .AccountFont = frmPref.AcctFont
                .AccountColor = frmPref.AcctColor
                .StatusBC = frmPref.StatusBC
            End With
            populateList()
        End If
        frmPref.Dispose()
    End Sub

    ''' <summary>
    ''' Selects the next row after the selected one (from the top again after the last) whose
    ''' description, notes, check number or amount holds the text asked for.
    ''' </summary>
    Public Sub findTrans()
        Dim strFind As String = InputBox("Text to search for:", "Search", m_sFind)
        Dim i As Integer, nStart As Integer = -1, trans As Transaction
        ' An empty answer, which Cancel also gives, ends the search and leaves the remembered text
        ' as it was.
        If Len(strFind) = 0 Then Exit Sub
        m_sFind = strFind
        ' With no selection nStart is -1, so the search begins at row 0.
        If lstTrans.SelectedIndices.Count > 0 Then nStart = lstTrans.SelectedIndices(0)
        For i = 1 To lstTrans.Items.Count
            ' Mod wraps round: with 5 rows and row 3 selected, rows 4, 0, 1, 2 and 3 are tried,
            ' the selected row last.
            trans = rowToTrans((nStart + i) Mod lstTrans.Items.Count)
            With trans
                ' Text fields match regardless of case. The amount is tried both as CStr gives it
                ' and as amtToString formats it.
                If InStr(.Description, strFind, CompareMethod.Text) > 0 Or InStr(.Notes, strFind, CompareMethod.Text) > 0 _
                   Or InStr(.CheckNumber, strFind, CompareMethod.Text) > 0 Or InStr(CStr(.Amount), strFind) > 0 Or InStr(.amtToString, strFind) > 0 Then
                    selectTrans(trans)
                    Exit Sub
                End If
            End With
        Next
        MsgBox("No transaction holds """ & strFind & """.", MsgBoxStyle.Information, "Search")
    End Sub

    Public Sub printPreviewer()
        printPreview.ShowDialog()
    End Sub

    Private Sub printDoc_BeginPrint(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintEventArgs) Handles printDoc.BeginPrint
        ' Each print or preview run starts again from the first row.
        m_nPrintRow = 0
    End Sub

    ''' <summary>
    ''' Prints the title, the column heads and the rows as the list shows them, in columns as wide
    ''' in proportion as the list's, then the closing balance of the last row.
    ''' </summary>
    Private Sub printDoc_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles printDoc.PrintPage
        Dim fntTitle As New Font(lstTrans.Font.FontFamily, 14, FontStyle.Bold)
        Dim fntHead As New Font(lstTrans.Font, FontStyle.Bold)
        Dim sngLine As Single = lstTrans.Font.GetHeight(e.Graphics)
        Dim y As Single = e.MarginBounds.Top
        Dim i As Integer, nTotal As Integer
        Dim sCells(lstTrans.Columns.Count - 1) As String

        e.Graphics.DrawString(Me.Text, fntTitle, Brushes.Black, e.MarginBounds.Left, y)
        y += fntTitle.GetHeight(e.Graphics) * 1.5
        For i = 0 To lstTrans.Columns.Count - 1
            sCells(i) = lstTrans.Columns(i).Text
            nTotal += lstTrans.Columns(i).Width
        Next
        ' The title and column heads are drawn at the top of every page, before the remaining
        ' rows.
        printRow(e, sCells, nTotal, y, fntHead)
        y += sngLine * 1.5

        Do While m_nPrintRow < lstTrans.Items.Count
            ' Stops once fewer than three lines remain above the bottom margin, which leaves room
            ' for the gap and the closing balance line after the last row.
            If y + sngLine * 3 > e.MarginBounds.Bottom Then
                e.HasMorePages = True
                Exit Sub
            End If
            For i = 0 To lstTrans.Columns.Count - 1
                ' Cells are taken from the drawn list, so the printout follows the current view
                ' filter.
                sCells(i) = lstTrans.Items(m_nPrintRow).SubItems(i).Text
            Next
            printRow(e, sCells, nTotal, y, lstTrans.Font)
            y += sngLine
            m_nPrintRow += 1
        Loop

        y += sngLine
        ' The last row drawn is the latest transaction in view, or the opening balance when
        ' nothing else is shown, since that row is always there.
        e.Graphics.DrawString("Closing Balance: " & rowToTrans(lstTrans.Items.Count - 1).balToString, fntHead, Brushes.Black, e.MarginBounds.Left, y)
    End Sub

    Private Sub printRow(ByVal e As System.Drawing.Printing.PrintPageEventArgs, ByVal sCells() As String, ByVal nTotal As Integer, ByVal y As Single, ByVal fnt As Font)
        Dim i As Integer, x As Single = e.MarginBounds.Left, sngWidth As Single
        Dim fmt As New StringFormat(StringFormatFlags.NoWrap)
        fmt.Trimming = StringTrimming.EllipsisCharacter
        For i = 0 To sCells.Length - 1
            ' Each column gets the list's share of the width: columns 100 and 300 wide on an
            ' 800-unit margin print 200 and 600 wide.
            sngWidth = e.MarginBounds.Width * lstTrans.Columns(i).Width / nTotal
            If lstTrans.Columns(i).TextAlign = HorizontalAlignment.Right Then
                fmt.Alignment = StringAlignment.Far
            Else
                fmt.Alignment = StringAlignment.Near
            End If
            ' NoWrap with ellipsis trimming keeps each cell to one line inside its column.
            e.Graphics.DrawString(sCells(i), fnt, Brushes.Black, New RectangleF(x, y, sngWidth, fnt.GetHeight(e.Graphics)), fmt)
            x += sngWidth
        Next
    End Sub

    ' Inserts before the selected transaction, or after the opening balance
    Private Sub mnuTransInsert_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTransInsert.Click
        Dim trans As Transaction = SelectedTransaction
        If trans Is Nothing OrElse trans.TransactionListIndex = 0 Then
            ' With nothing or the opening balance selected, a debit goes in at 1, right after the
            ' opening balance.
            addTransaction(TransType.eDebit, Nothing, False, True, 1)
        Else
            ' Inserting at the selected index puts the new transaction before it, with the
            ' selected transaction's type as the default.
            addTransaction(trans.TransactionType, Nothing, False, True, trans.TransactionListIndex)
        End If
    End Sub

    Private Sub AccountForm_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Keeps MainForm's ActiveAccountForm on the account window last brought forward.
        m_MainFrm.ActiveAccountForm = Me
    End Sub

    Private Sub AccountForm_Closing(ByVal sender As Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        If Not m_bChanged Then Exit Sub
        Select Case MsgBox("Save the changes to " & m_sAcct & "?", MsgBoxStyle.YesNoCancel Or MsgBoxStyle.Question, "Save Changes")
            Case MsgBoxResult.Yes
                saveToDatabase()
                ' A failed save keeps the window open
                e.Cancel = m_bChanged
            Case MsgBoxResult.Cancel
                ' Cancel keeps the window open, while No lets it close and drops the changes.
                e.Cancel = True
        End Select
    End Sub

    Private Sub AccountForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        m_MainFrm.accountFormClosed(Me)
    End Sub
End Class
