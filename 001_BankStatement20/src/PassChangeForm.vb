Public Class PassChangeForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Dim m_sUser As String
    Public Sub init(ByVal strUser As String)
        m_sUser = strUser
    End Sub

    Private Sub buttCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCancel.Click
        Me.Dispose()
    End Sub

    Private Sub buttAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAccept.Click
        'Verify that password match then enter into db
        Dim sSQL As String = "SELECT [password] FROM ID WHERE [UserName] = '" & Replace(m_sUser, "'", "''") & "'"
        Dim rReader As Odbc.OdbcDataReader = readQuery(sSQL)
        If noReader(rReader) Then Exit Sub
        rReader.Read()
        Dim sPasswd As String = rReader(0)
        rReader.Close()
        'Validate current password
        If textCurPasswd.Text <> sPasswd Then
            MsgBox("The current password is incorrect.", MsgBoxStyle.Exclamation, "Invalid Password")
            textCurPasswd.Clear()
            Exit Sub
        End If
        If textPasswd.Text <> textRePasswd.Text Then
            MsgBox("Passwords do not match." & vbCr & "Please re-type both passwords.", MsgBoxStyle.Exclamation, "Password Mismatch")
            textPasswd.Clear()
            textRePasswd.Clear()
            Exit Sub
        End If
        sSQL = "UPDATE ID SET [password] = '" & Replace(textPasswd.Text, "'", "''") & "'WHERE [UserName] = '" & Replace(m_sUser, "'", "''") & "'"
        If nonQuery(sSQL) Then MsgBox("Password successfully changed.", MsgBoxStyle.Exclamation, "Successful")
        ' (Under Mono a dialog disposed without a DialogResult leaves the main window disabled.)
        Me.DialogResult = DialogResult.OK
        Me.Dispose()
    End Sub
End Class
