Imports System.Data.Odbc

Public Module BSHelperModule
    Public G_sInstalledPath As String = ""
    Public G_sBackupPath As String = ""
    Public G_bRegistered As Boolean = False

    'Opens a connection to Bankstatement.mdb in the installed folder
    Public Function openConnection() As OdbcConnection
        Dim conn As New OdbcConnection("Driver=SQLite3;Database=" & System.IO.Path.Combine(G_sInstalledPath, "Bankstatement.mdb"))
        conn.Open()
        Return conn
    End Function

    'A command whose ? marks take the values in order
    Private Function newCommand(ByVal sql As String, ByVal conn As OdbcConnection, ByVal values() As Object) As OdbcCommand
        Dim cmd As New OdbcCommand(sql, conn)
        For Each value As Object In values
            cmd.Parameters.AddWithValue("", value)
        Next
        Return cmd
    End Function

    'Runs a SELECT; the connection closes with the reader. Gives Nothing on failure.
    Public Function readQuery(ByVal sql As String, ByVal ParamArray values() As Object) As OdbcDataReader
        Dim conn As OdbcConnection = Nothing
        Try
            conn = openConnection()
            Return newCommand(sql, conn, values).ExecuteReader(CommandBehavior.CloseConnection)
        Catch eXc As Exception
            If Not conn Is Nothing Then conn.Close()
            showError(eXc.Message)
            Return Nothing
        End Try
    End Function

    'True for Nothing or a reader without rows, which is then closed
    Public Function noReader(ByVal reader As OdbcDataReader) As Boolean
        If reader Is Nothing Then Return True
        If reader.HasRows Then Return False
        reader.Close()
        Return True
    End Function

    'Runs an INSERT, UPDATE or DELETE. Gives False on failure.
    Public Function nonQuery(ByVal sql As String, ByVal ParamArray values() As Object) As Boolean
        Try
            Using conn As OdbcConnection = openConnection()
                newCommand(sql, conn, values).ExecuteNonQuery()
            End Using
            Return True
        Catch eXc As Exception
            showError(eXc.Message)
            Return False
        End Try
    End Function

    Public Sub showError(ByVal message As String)
        MsgBox(message, MsgBoxStyle.Critical, "Error")
    End Sub
End Module
