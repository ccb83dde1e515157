Option Strict Off
Option Explicit On 
Imports System.Data.Odbc
Public Class UserForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''
    ''                    DRIVER VARIABLES
    ''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private m_UserList As New ADT.LinkedList
    Private m_NewUserList As New ADT.LinkedList     'linkList for new users. Data = NewUserObject
    Private m_RemoveUserList As New ADT.LinkedList
    Private m_nTableID As Integer
    Private m_sAcctNme As String
    Private m_sUserNme As String
    Private m_dBal As Double
    Private m_bSuccess As Boolean

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''
    ''                                  INITIALIZATION PROCEDURE
    ''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Public Sub init(ByVal strAcct As String, ByVal strUser As String)
        ' Must run before the dialog is shown, because buttOK_Click builds every insert and delete
        ' from the table id, account name, owner name and balance stored here.
        Dim dr As OdbcDataReader
        Dim strSQL As String

        m_sUserNme = strUser
        cboUser.Items.Clear()
        lboUser.Items.Clear()

        textAcct.Text = strAcct     'account the user is currently accessing

        'find tableid for account
        strSQL = "SELECT [TableID], [BeginBal] FROM ID WHERE [UserName] = '" & sqlText(strUser) & "' AND [AcctName] = '" & sqlText(strAcct) & "'"
        dr = readQuery(strSQL)
        ' Only the first matching row is read. If nothing matches, m_nTableID and m_dBal keep
        ' whatever they held before (zero on a first call), and the queries below then run against
        ' that id.
        If Not noReader(dr) Then
            dr.Read()
            m_nTableID = dr(0)
            m_dBal = dr(1)
            dr.Close()
        End If

        m_sAcctNme = strAcct

        'put all users already added to listbox
        strSQL = "SELECT [UserName] FROM ID WHERE [TableID] = " & m_nTableID & " AND NOT [UserName] = '" & sqlText(strUser) & "'"
        dr = readQuery(strSQL)
        If Not noReader(dr) Then
            While dr.Read
                lboUser.Items.Add(dr(0))
            End While
            dr.Close()
        End If

        'put all remaining users in combobox
        strSQL = "SELECT [UserName] FROM ID WHERE NOT [UserName] = '" & sqlText(strUser) & "'"
        dr = readQuery(strSQL)
        If Not noReader(dr) Then
            While dr.Read
                ' The combobox offers every other username that is not already listed, so one name
                ' cannot be offered both as an existing sharer and as a candidate.
                If Not lboUser.Items.Contains(dr(0)) Then   'make sure user has not already been added
                    cboUser.Items.Add(dr(0))
                End If
            End While
            dr.Close()
        End If
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''
    ''                                  QUOTE TEXT FOR SQL
    ''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function sqlText(ByVal s As String) As String
        Return Replace(s, "'", "''")
    End Function

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''
    ''                                  CLICK ADD
    ''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub buttAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAdd.Click
        ' Nothing is written to the database here; names are only queued in the lists until OK is
        ' clicked.
        If Not validInput() Then Exit Sub

        If optExist.Checked Then        'add existing user
            m_UserList.add(cboUser.Text)
            lboUser.Items.Add(cboUser.Text)
        Else                            'add new user.. store in newuserlist
            ' The password is held in memory until buttOK_Click inserts the row, and the username
            ' check in validInput is repeated nowhere else.
            Dim nuo As New NewUserObject
            nuo.username = textUser.Text
            nuo.password = textPasswd.Text
            m_NewUserList.add(nuo)
            lboUser.Items.Add(textUser.Text)
        End If
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''
    ''                                  CHECK USER INPUT BEFORE ADDING USER
    ''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Function validInput() As Boolean

        'make sure the user is not already in the added list
        If lboUser.Items.Contains(IIf(optExist.Checked, cboUser.Text, textUser.Text)) Then
            showError("User has already been added.")
            Return False
        End If

        'if we are adding existing user, make sure that name was chosen from the combobox list
        If optExist.Checked Then
            ' Typed text that does not exactly match an item is refused, so m_UserList only ever
            ' receives names the database returned in init.
            If Not cboUser.Items.Contains(cboUser.Text) Then
                showError("Unrecognized username." & vbCr & "Please select a name from the list or choose 'New User' option.")
                Return False
            End If
        Else    'adding a new user.. check for valid input and that username was not already taken
            Dim dr As OdbcDataReader
            Dim strSQL As String

            If Len(textUser.Text) = 0 Then
                showError("Please enter a username for the new user.")
                Return False
            End If

            ' The lookup is against the table only. A name queued earlier in this session is
            ' already caught by the listbox check above.
            strSQL = "SELECT [UserName] FROM ID WHERE [Username] = '" & sqlText(textUser.Text) & "'"
            dr = readQuery(strSQL)
            If Not noReader(dr) Then    'reader not empty.. username is already used
                showError("Username has already been taken." & vbCr & "Please enter a different username.")
                dr.Close()
                Return False
            End If
        End If

        Return True
    End Function

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''
    ''                                  CLICK REMOVE
    ''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub buttRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttRemove.Click
        Dim strUser As String = lboUser.SelectedItem

        If strUser Is Nothing Then Exit Sub

        ' A new user added in this dialog is only dropped from the new-user list.
        Dim i As Integer, nNew As Integer = -1
        ' The loop keeps the index of the last entry whose username matches; that index is removed
        ' below.
        For i = 0 To m_NewUserList.size - 1
            If CType(m_NewUserList.getData(i), NewUserObject).username = strUser Then nNew = i
        Next

        ' There are three cases: a pending existing user is just dequeued, a pending new user is
        ' dropped by index, and any other name must already share the table, so it is queued for a
        ' DELETE on OK.
        If m_UserList.contains(strUser) Then
            m_UserList.remove(strUser)
        ElseIf nNew >= 0 Then
            m_NewUserList.remove(nNew)
        Else
            m_RemoveUserList.add(strUser)
        End If

        lboUser.Items.Remove(strUser)
    End Sub

    Private Sub lboUser_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles lboUser.Click
        ' Remove is enabled only while something is selected. The handler above still checks for
        ' Nothing, because a click can leave no selection.
        buttRemove.Enabled = IIf(lboUser.SelectedItem Is Nothing, False, True)
    End Sub

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''
    ''                                  TOGGLE INPUT BOXES
    ''         ENABLE / DISABLE CERTAIN TEXTBOXES / COMBOXES DEPENDING ON OPTION BUTTON
    ''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub optExist_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optExist.Click
        ' These two handlers keep one input path active, which matches the optExist test in
        ' validInput and buttAdd_Click.
        textUser.Enabled = False
        textPasswd.Enabled = False
        cboUser.Enabled = True
    End Sub
    Private Sub optNew_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles optNew.Click
        cboUser.Enabled = False
        textUser.Enabled = True
        textPasswd.Enabled = True
    End Sub

    Private Sub buttCancel_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttCancel.Click
        ' A cancel hides the dialog with m_bSuccess False, so the caller sees no change; the
        ' queued lists are simply discarded.
        m_bSuccess = False
        Me.Hide()
    End Sub

    ''' <summary>
    ''' This is read by the caller once the dialog is gone, to decide whether the database was
    ''' changed.
    ''' </summary>
    Public ReadOnly Property Successful() As Boolean
        Get
            Return m_bSuccess
        End Get
    End Property

    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    ''
    ''                                  UPDATE DATABASE
    ''
    ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
    Private Sub buttOK_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles buttOK.Click
        Dim sSQL As String
        Dim i As Integer
        Dim dr As OdbcDataReader
        Dim pwd As String
        Dim user As String
        Dim nuo As NewUserObject

        ' m_bSuccess becomes True only after all three loops finish. Any early exit leaves it
        ' False, although rows written by earlier iterations remain in the table.
        m_bSuccess = False


        'existing users to add
        For i = 0 To m_UserList.size - 1
            user = m_UserList.getData(i)
            ' The shared row copies the user's existing password, found by username alone; the
            ' first row returned is used.
            sSQL = "SELECT [password] FROM ID WHERE [UserName] = '" & sqlText(user) & "'"
            dr = readQuery(sSQL)
            ' If the lookup yields no reader, the handler returns with the dialog still open,
            ' unlike the insert failures below, which close it.
            If noReader(dr) Then
                Exit Sub
            End If

            dr.Read()
            pwd = dr(0)
            dr.Close()

            ' Each shared row reuses the owner's TableID and BeginBal, with Child set to 1. For
            ' account Savings owned by alice, AcctName becomes 'Savings (shared by alice)'.
            sSQL = "INSERT INTO ID ([UserName], [password], [TableID], [AcctName], [Child], [BeginBal]) VALUES ('" & sqlText(user) & "', '" & sqlText(pwd) & "', " & m_nTableID & ", '" & sqlText(m_sAcctNme) & " (shared by " & sqlText(m_sUserNme) & ")', 1, " & m_dBal & ")"
            If Not nonQuery(sSQL) Then
                Me.Close()
                Exit Sub
            End If
        Next


        'add NEW users
        Dim objNewUser As clsUser
        For i = 0 To m_NewUserList.size - 1
            nuo = m_NewUserList.getData(i)
            user = nuo.username
            pwd = nuo.password

            ' New users get the same shared-row layout as existing ones; their only row is the
            ' shared account.
            sSQL = "INSERT INTO ID ([UserName], [password], [TableID], [AcctName], [Child], [BeginBal]) VALUES ('" & sqlText(user) & "', '" & sqlText(pwd) & "', " & m_nTableID & ", '" & sqlText(m_sAcctNme) & " (shared by " & sqlText(m_sUserNme) & ")', 1, " & m_dBal & ")"
            If Not nonQuery(sSQL) Then
                Me.Close()
                Exit Sub
            End If

            'set default reg values for new user
            objNewUser = New clsUser
            ' Default registry values are created only after the insert succeeds, so a failed
            ' insert leaves no settings behind.
            With objNewUser
                .UserName = user
                .setDefaultRegValues()
            End With
            objNewUser = Nothing
        Next


        'remove users
        Dim objRemovedUser As clsUser
        For i = 0 To m_RemoveUserList.size - 1
            user = m_RemoveUserList.getData(i)
            ' Only the row for this table is deleted; the user's rows for other tables stay.
            sSQL = "DELETE FROM ID WHERE [TableID] = " & m_nTableID & " AND [UserName] = '" & sqlText(user) & "'"
            If Not nonQuery(sSQL) Then
                Me.Close()
                Exit Sub
            End If

            'if this user no longer has access to ANY tables, then remove all its reg keys
            sSQL = "SELECT * FROM ID WHERE [UserName] = '" & sqlText(user) & "'"
            dr = readQuery(sSQL)
            ' If no rows remain for the user, the user's whole registry key is removed. Otherwise
            ' the reader is closed and the key kept.
            If noReader(dr) Then
                objRemovedUser = New clsUser
                objRemovedUser.UserName = user
                objRemovedUser.removeUserKey()
                objRemovedUser = Nothing
            Else
                dr.Close()
            End If
        Next

        m_bSuccess = True
        ' (Under Mono a dialog that is only hidden leaves the main window disabled.)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Holds a new user's name and password between the Add click and the OK click.
    ''' </summary>
    Private Class NewUserObject
        Public username As String
        Public password As String
    End Class
End Class
