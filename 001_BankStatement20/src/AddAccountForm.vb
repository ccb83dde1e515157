Imports System.Data.Odbc

Public Class AddAccountForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private m_sUser As String
    Private m_bSuccess As Boolean

    ''' <summary>
    ''' The user who gets the account; set by the caller before the form shows.
    ''' </summary>
    Property UserName() As String
        Get
            UserName = m_sUser
        End Get
        Set(ByVal value As String)
            m_sUser = value
        End Set
    End Property

    ReadOnly Property AccountName() As String
        Get
            AccountName = textAcctName.Text
        End Get
    End Property

    ReadOnly Property Balance() As Double
        Get
            ' CDbl throws on non-numeric text, so read this only once Successful is True.
            Balance = CDbl(textBalance.Text)
        End Get
    End Property

    ReadOnly Property Successful() As Boolean
        Get
            Successful = m_bSuccess
        End Get
    End Property

    Private Sub buttOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttOK.Click
        If Not validInput() Then Exit Sub

        m_bSuccess = True

        ' Closing a modal dialog leaves it undisposed, so the caller can still read the entered
        ' values. (Under Mono a dialog that is only hidden leaves the main window disabled.)
        Me.Close()
    End Sub

    Private Function validInput() As Boolean
        If Len(textAcctName.Text) = 0 Then
            showError("Please enter an account name.")
            textAcctName.Focus()
            Return False
        ElseIf Not IsNumeric(textBalance.Text) Then
            showError("Invalid balance entered. Please use only numbers (ie. 31.29).")
            textBalance.Focus()
            Return False
        End If

        Dim reader As OdbcDataReader = readQuery("SELECT [AcctName] FROM ID WHERE [UserName] = ? AND [AcctName] = ?", m_sUser, textAcctName.Text)
        ' Any returned row means this user already has an account of that name.
        If Not noReader(reader) Then
            showError("You already have an account named: " & textAcctName.Text)
            reader.Close()
            textAcctName.Focus()
            Return False
        End If

        Return True
    End Function

    Private Sub AddAccountForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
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
