Partial Public Class MainForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code: in MainForm.vb and MainForm.Designer.vb "

#End Region

    ''' <summary>
    ''' Fills the explorer from the ID table: a node for each user (depth 1) and under it a node
    ''' for each account that user reaches, by the name stored in that user's row.
    ''' </summary>
    Public Sub populateTreeView()
        Dim dtrReader As Odbc.OdbcDataReader = readQuery("SELECT [UserName], [AcctName] FROM ID ORDER BY [UserName], [AcctName]")
        Dim userNode As TreeNode = Nothing

        TreeBox.BeginUpdate()
        TreeBox.Nodes.Clear()
        If Not noReader(dtrReader) Then
            ' Rows come sorted by user (without regard to case), so a user node starts where the
            ' name changes.
            While dtrReader.Read()
                If userNode Is Nothing OrElse userNode.Text.ToUpper <> CStr(dtrReader(0)).ToUpper Then
                    userNode = TreeBox.Nodes.Add(dtrReader(0))
                End If
                userNode.Nodes.Add(dtrReader(1))
            End While
            dtrReader.Close()
        End If
        TreeBox.ExpandAll()
        TreeBox.EndUpdate()
    End Sub

    ''' <summary>
    ''' 1 for a user node, 2 for an account node, 0 for no node.
    ''' </summary>
    Private Function selectedNodeDepth(ByVal node As TreeNode) As Integer
        selectedNodeDepth = 0
        Do While Not node Is Nothing
            selectedNodeDepth += 1
            node = node.Parent
        Loop
    End Function

    ''' <summary>
    ''' Lays out the left panel for what the View menu shows: the explorer, the notes, both (the
    ''' tree then takes 3/5 of the height, as MainForm_Resize keeps it) or neither, which hides
    ''' the panel and its splitter.
    ''' </summary>
    Public Sub loadTreeView()
        Dim bExplorer As Boolean = mnuViewExplorer.Checked
        Dim bNotes As Boolean = mnuViewNotes.Checked

        MainPanel.Visible = bExplorer Or bNotes
        splitterPanel.Visible = bExplorer Or bNotes
        treePanel.Visible = bExplorer
        TreeBox.Visible = bExplorer
        NotePanel.Visible = bNotes
        NoteBox.Visible = bNotes
        Splitter1.Visible = bExplorer And bNotes

        ' Docked from the top down: close bar, explorer bar, tree, splitter, notes bar, notes.
        ClosePanel.Dock = DockStyle.Top
        treePanel.Dock = DockStyle.Top
        Splitter1.Dock = DockStyle.Top
        NotePanel.Dock = DockStyle.Top
        NoteBox.Dock = DockStyle.Fill
        Splitter1.Height = 4
        ' The title bars grow to fit their titles in the font this machine has.
        treePanel.Height = Label2.PreferredHeight + 2
        NotePanel.Height = Label1.PreferredHeight + 2
        MainPanel.Controls.SetChildIndex(Splitter1, MainPanel.Controls.GetChildIndex(TreeBox) - 1)
        If bNotes Then
            TreeBox.Dock = DockStyle.Top
            TreeBox.Height = Me.Height * 3 / 5
        Else
            TreeBox.Dock = DockStyle.Fill
        End If
    End Sub

    Private Sub mnuViewExplorer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuViewExplorer.Click
        mnuViewExplorer.Checked = Not mnuViewExplorer.Checked
        ' A rename refreshes the tree only while it shows, so it is filled again when shown.
        If mnuViewExplorer.Checked Then populateTreeView()
        loadTreeView()
    End Sub

    Private Sub mnuViewNotes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuViewNotes.Click
        mnuViewNotes.Checked = Not mnuViewNotes.Checked
        loadTreeView()
    End Sub

    Private Sub buttCloseExplorer_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttCloseExplorer.Click
        mnuViewExplorer.Checked = False
        loadTreeView()
    End Sub

    Private Sub buttCloseNotes_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttCloseNotes.Click
        mnuViewNotes.Checked = False
        loadTreeView()
    End Sub

    Private Sub buttClosePanel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttClosePanel.Click
        mnuViewExplorer.Checked = False
        mnuViewNotes.Checked = False
        loadTreeView()
    End Sub

    Private Sub splitterMain_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles splitterMain.MouseUp
        ' e.X is where the button was let go, measured from the splitter's left edge, which is
        ' the panel's right edge.
        MainPanel.Width += e.X
    End Sub

    Private Sub TreeBox_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles TreeBox.MouseUp
        If e.Button <> MouseButtons.Right Then Exit Sub

        m_selectedNode = TreeBox.GetNodeAt(e.X, e.Y)
        TreeBox.SelectedNode = m_selectedNode

        Dim bUser As Boolean = (selectedNodeDepth(m_selectedNode) = 1)
        Dim bAcct As Boolean = (selectedNodeDepth(m_selectedNode) = 2)
        Dim bOpen As Boolean = False
        If bAcct Then bOpen = Not getAccountForm(m_selectedNode.Parent.Text, m_selectedNode.Text) Is Nothing

        mnuTreeOpen.Enabled = bAcct And Not bOpen
        mnuTreeClose.Enabled = bOpen
        mnuTreeAddRemoveUser.Enabled = bAcct
        mnuTreeChangeAcctNme.Enabled = bAcct
        mnuTreeRemoveAcct.Enabled = bAcct
        mnuTreeAddAcct.Enabled = bUser
        mnuTreePasswd.Enabled = bUser
        mnuTreeExpand.Enabled = bUser
        mnuTreeCollapse.Enabled = bUser
        mnuTreeLogout.Enabled = bUser AndAlso m_loggedInUsers.contains(m_selectedNode.Text.ToUpper)

        rClickMnuTree.Show(TreeBox, New Point(e.X, e.Y))
    End Sub

    Private Sub NoteBox_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles NoteBox.MouseUp
        If e.Button = MouseButtons.Right Then rClickMnuNotes.Show(NoteBox, New Point(e.X, e.Y))
    End Sub

    Private Sub NoteBox_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles NoteBox.TextChanged
        If activeAcctFrm Is Nothing Then Exit Sub

        Dim frm As AccountForm
        Dim intCtr As Integer
        ' Each window keeps its own settings object of its user; all of that user's take the notes.
        For intCtr = 0 To acctFrmList.size - 1
            frm = CType(acctFrmList.getData(intCtr), AccountForm)
            If frm.UserName.ToUpper = activeAcctFrm.UserName.ToUpper Then frm.UserObject.Notes = NoteBox.Text
        Next
    End Sub

    ''' <summary>
    ''' The account window sets this when it is activated; the notes box then shows that user's
    ''' notes in that user's font and colour.
    ''' </summary>
    Public Property ActiveAccountForm() As AccountForm
        Get
            ActiveAccountForm = activeAcctFrm
        End Get
        Set(ByVal Value As AccountForm)
            activeAcctFrm = Value
            If activeAcctFrm Is Nothing Then
                NoteBox.Clear()
            Else
                With activeAcctFrm.UserObject
                    NoteBox.Font = .NotesFont
                    NoteBox.ForeColor = .NotesColor
                    NoteBox.Text = .Notes
                End With
            End If
            enableAcctItems()
        End Set
    End Property

    ''' <summary>
    ''' Called by an account window as it closes.
    ''' </summary>
    Public Sub accountFormClosed(ByVal frm As AccountForm)
        acctFrmList.remove(frm)
        If frm Is activeAcctFrm Then ActiveAccountForm = Nothing
    End Sub

    ''' <summary>
    ''' Called by LoginForm on a successful login. Names are kept upper-cased, once each.
    ''' </summary>
    Public Sub addLoggedInUser(ByVal strUser As String)
        If Not m_loggedInUsers.contains(strUser.ToUpper) Then m_loggedInUsers.add(strUser.ToUpper)
    End Sub

    Private Function openAcct(ByVal strUser As String, ByVal strAcct As String, ByVal bUserEditable As Boolean) As LoginForm
        Dim frmLogin As New LoginForm
        frmLogin.init(Me, strUser, strAcct, bUserEditable)
        frmLogin.ShowDialog()
        Return frmLogin
    End Function

    Private Sub loadAccountForm(ByVal strUser As String, ByVal strAcct As String)
        Dim frm As AccountForm = getAccountForm(strUser, strAcct)

        If Not frm Is Nothing Then
            frm.Activate()
            Exit Sub
        End If

        frm = New AccountForm(Me, strUser, strAcct)
        frm.MdiParent = Me
        acctFrmList.add(frm)
        frm.Show()
    End Sub

    Public Function getAccountForm(ByVal strUser As String, ByVal strAcct As String) As AccountForm
        Dim frm As AccountForm
        Dim intCtr As Integer

        For intCtr = 0 To acctFrmList.size - 1
            frm = CType(acctFrmList.getData(intCtr), AccountForm)
            If frm.UserName.ToUpper = strUser.ToUpper And frm.AccountName.ToUpper = strAcct.ToUpper Then Return frm
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Adds the owner's ID row of a new account (a new TableID, Child 0, the opening balance in
    ''' BeginBal), gives a new user the default settings, and opens the account's window.
    ''' </summary>
    Private Sub createAccount(ByVal strUser As String, ByVal strPasswd As String, ByVal strAcct As String, ByVal dBalance As Double, ByVal bNewUser As Boolean)
        Dim intID As Integer = 1
        Dim dtrReader As Odbc.OdbcDataReader = readQuery("SELECT MAX([TableID]) FROM ID")

        If noReader(dtrReader) Then : Exit Sub : End If
        dtrReader.Read()
        If Not IsDBNull(dtrReader(0)) Then intID = dtrReader(0) + 1
        dtrReader.Close()

        If Not nonQuery("INSERT INTO ID ([UserName], [password], [TableID], [AcctName], [Child], [BeginBal]) VALUES (?, ?, ?, ?, 0, ?)", _
                        strUser, strPasswd, intID, strAcct, dBalance) Then Exit Sub
        ' The password was just typed, so the user is logged in as after a successful login.
        addLoggedInUser(strUser)

        If bNewUser Then
            Dim objUser As New clsUser
            objUser.UserName = strUser
            objUser.setDefaultRegValues()
        End If

        populateTreeView()
        loadAccountForm(strUser, strAcct)
    End Sub

    Private Sub mnuFileNew_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuFileNew.Click
        mnuTreeAddNewAcct.PerformClick()
    End Sub

    Private Sub mnuTreeRemoveAcct_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles mnuTreeRemoveAcct.Click
        Dim strUserName As String = m_selectedNode.Parent.Text
        Dim strAcctName As String = m_selectedNode.Text

        If MsgBox("Remove the account " & strAcctName & "?", MsgBoxStyle.YesNo Or MsgBoxStyle.Question, "Remove Account") <> MsgBoxResult.Yes Then Exit Sub

        If Not m_loggedInUsers.contains(strUserName.ToUpper) Then
            If Not openAcct(strUserName, strAcctName, False).Successful Then : Exit Sub : End If
        End If

        Dim dtrReader As Odbc.OdbcDataReader = readQuery("SELECT [TableID], [Child] FROM ID WHERE [UserName] = ? AND [AcctName] = ?", strUserName, strAcctName)
        If noReader(dtrReader) Then : Exit Sub : End If
        dtrReader.Read()
        Dim intID As Integer = dtrReader(0)
        Dim bOwner As Boolean = (dtrReader(1) = 0)
        dtrReader.Close()

        If bOwner Then
            ' The owner removes the account for everyone it is shared with, and its transactions.
            If Not nonQuery("DELETE FROM Transactions WHERE [TableID] = ?", intID) Then Exit Sub
            If Not nonQuery("DELETE FROM ID WHERE [TableID] = ?", intID) Then Exit Sub
        Else
            If Not nonQuery("DELETE FROM ID WHERE [TableID] = ? AND [UserName] = ?", intID, strUserName) Then Exit Sub
        End If

        ' The account is gone, so its windows close without asking to save.
        Dim frm As AccountForm
        Dim intCtr As Integer
        For intCtr = acctFrmList.size - 1 To 0 Step -1
            frm = CType(acctFrmList.getData(intCtr), AccountForm)
            If frm.AccountID = intID And (bOwner Or frm.UserName.ToUpper = strUserName.ToUpper) Then
                accountFormClosed(frm)
                frm.Dispose()
            End If
        Next

        populateTreeView()
    End Sub

End Class
