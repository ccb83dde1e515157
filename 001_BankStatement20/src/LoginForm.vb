Imports System.Data.Odbc

Public Class LoginForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private m_MainFrm As MainForm
    Private m_sUser As String
    Private m_bSuccess As Boolean

    ReadOnly Property Successful() As Boolean
        Get
            Successful = m_bSuccess
        End Get
    End Property

    ''' <summary>
    ''' The user name as the ID table holds it, once the login is Successful.
    ''' </summary>
    ReadOnly Property UserName() As String
        Get
            UserName = m_sUser
        End Get
    End Property

    ReadOnly Property AccountName() As String
        Get
            AccountName = cboAcct.Text
        End Get
    End Property

    ''' <summary>
    ''' With bUserEditable True (File > Open) the user name is typed and the accounts fill in
    ''' for it; with False the user is the one given.
    ''' </summary>
    Public Sub init(ByVal frm As MainForm, ByVal strUser As String, ByVal strAcct As String, ByVal bUserEditable As Boolean)
        m_MainFrm = frm
        textUser.Text = strUser
        textUser.Enabled = bUserEditable
        cboAcct.Text = strAcct
    End Sub

    Private Sub textUser_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles textUser.TextChanged
        Dim dr As OdbcDataReader

        cboAcct.Items.Clear()
        dr = readQuery("SELECT [AcctName] FROM ID WHERE [UserName] = ? ORDER BY [AcctName]", textUser.Text)
        If noReader(dr) Then Exit Sub
        While dr.Read
            cboAcct.Items.Add(dr(0))
        End While
        dr.Close()
    End Sub

    Private Sub buttOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttOK.Click
        Dim dr As OdbcDataReader
        Dim strUser As String
        Dim strPasswd As String

        dr = readQuery("SELECT [UserName], [password] FROM ID WHERE [UserName] = ?", textUser.Text)
        If noReader(dr) Then
            showError("Unknown username: " & textUser.Text)
            textUser.Focus()
            Exit Sub
        End If
        dr.Read()
        strUser = dr(0)
        strPasswd = dr(1)
        dr.Close()

        If textPasswd.Text <> strPasswd Then
            showError("Invalid password. Please try again.")
            textPasswd.Clear()
            textPasswd.Focus()
            Exit Sub
        End If

        If cboAcct.Enabled And Len(cboAcct.Text) = 0 Then
            showError("Please choose an account.")
            cboAcct.Focus()
            Exit Sub
        End If

        m_sUser = strUser
        m_bSuccess = True
        m_MainFrm.addLoggedInUser(strUser)

        ' Closing a modal dialog leaves it undisposed, so the caller can still read the entered
        ' values. (Under Mono a dialog that is only hidden leaves the main window disabled.)
        Me.Close()
    End Sub

    Private Sub LoginForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Under Mono a message box shown over this dialog stays owned by it, and the collector's
        ' Dispose of a form whose owner is gone ends the program.
        For Each frm As Form In Me.OwnedForms
            frm.Owner = Nothing
        Next
    End Sub

    Private Sub buttCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCancel.Click
        m_bSuccess = False

        Me.Close()
    End Sub
End Class
