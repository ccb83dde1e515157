' Collects the details for a new account (user name, password, account name and opening balance)
' and exposes them through read-only properties for the caller to read after the form closes. OK
' runs validation before hiding the form, and only a full pass sets Successful. Cancel clears
' Successful and hides the form. Passing validation includes a lookup in the ID table to reject a
' user name that already exists.
Imports System.Windows
Imports System.Data.Odbc

Public Class NewAccountForm
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub
    
#End Region

    Private m_MainFrm As MainForm
    Private m_bSuccess As Boolean
    ''' <summary>
    ''' Records that OK was pressed at all, whether or not validation then passed; it is cleared on
    ''' Load.
    ''' </summary>
    Private m_bOKayed As Boolean

    Property MainForm() As MainForm
        Get
            MainForm = m_MainFrm
        End Get
        Set(ByVal value As MainForm)
            m_MainFrm = value
        End Set
    End Property

    ReadOnly Property OK_Clicked() As Boolean
        Get
            OK_Clicked = m_bOKayed
        End Get
    End Property

    ReadOnly Property UserName() As String
        Get
            UserName = textUser.Text
        End Get
    End Property

    ReadOnly Property Password() As String
        Get
            Password = textPasswd.Text
        End Get
    End Property

    ReadOnly Property AccountName() As String
        Get
            AccountName = textAcctName.Text
        End Get
    End Property

    ReadOnly Property Balance() As Double
        Get
            ' CDbl throws on non-numeric text, so read this only when Successful is True.
            Balance = CDbl(textBalance.Text)
        End Get
    End Property

    ReadOnly Property Successful() As Boolean
        Get
            Successful = m_bSuccess
        End Get
    End Property

    ''' <summary>
    ''' The optional name pre-fills the user box, which is empty by default.
    ''' </summary>
    Sub init(ByVal frm As MainForm, Optional ByVal userName As String = "")
        m_MainFrm = frm
        textUser.Text = userName
    End Sub

    Private Sub buttOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttOK.Click
        m_bOKayed = True

        ' On failure the form stays open with focus on the offending field, so the user can
        ' correct it and press OK again.
        If Not validInput() Then Exit Sub

        m_bSuccess = True

        Me.Hide()
    End Sub

    Private Function validInput() As Boolean
        If Len(textUser.Text) = 0 Then
            showError("Please enter a Username.")
            textUser.Focus()
            Return False
        ElseIf textPasswd.Text <> textRePasswd.Text Then
            showError("Passwords do not match. Please retype both passwords")
            textPasswd.Focus()
            Return False
        ElseIf Len(textAcctName.Text) = 0 Then
            showError("Please enter an account name.")
            textAcctName.Focus()
            Return False
        ElseIf Not IsNumeric(textBalance.Text) Then
            showError("Invalid balance entered. Please use only numbers (ie. 31.29).")
            textBalance.Focus()
            Return False
        ElseIf Not IsNumeric(Mid(textBalance.Text, 1, 1)) And Mid(textBalance.Text, 1, 1) <> "." And Mid(textBalance.Text, 1, 1) <> "-" Then
            textBalance.Text = Mid(textBalance.Text, 2)
        End If

        Dim sql As String
        Dim reader As OdbcDataReader

        ' Doubling quotes keeps names like O'Neil matching as O''Neil inside the SQL literal.
        sql = "SELECT * FROM ID WHERE UserName = '" & Replace(textUser.Text, "'", "''") & "'"
        reader = readQuery(sql)
        ' A reader that returns a row means the name is already taken.
        If Not noReader(reader) Then
            showError("Username has already been taken. Please choose an alternate name.")
            reader.Close()
            textUser.Focus()
            Return False
        End If

        Return True
    End Function

    Private Sub buttCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCancel.Click
        m_bSuccess = False

        Me.Hide()
    End Sub

    Private Sub NewAccountForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Runs on each Load, so a reused form starts with OK_Clicked False.
        m_bOKayed = False
    End Sub
End Class
