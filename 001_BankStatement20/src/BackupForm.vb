Public Class BackupForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        AddHandler buttAccept.Click, AddressOf buttAccept_Click
    End Sub

    ''' <summary>
    ''' Copied once when the form is built; later changes to G_sBackupPath are not seen.
    ''' </summary>
    Public m_sBackupPath As String = G_sBackupPath
    Public m_bSuccess As Boolean

    Public Property BackupPath() As String
        Get
            BackupPath = m_sBackupPath
        End Get
        Set(ByVal Value As String)
            m_sBackupPath = Value
        End Set
    End Property

    Public ReadOnly Property Successful() As Boolean
        Get
            Successful = m_bSuccess
        End Get

    End Property

    Private Sub buttCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCancel.Click

        m_bSuccess = False
        ' Closing a modal dialog leaves it undisposed, so the caller can still read Successful and
        ' BackupPath. (Under Mono a dialog that is only hidden leaves the main window disabled.)
        Me.Close()

    End Sub

    ' Joined by AddHandler in New, so it has no Handles clause.
    Private Sub buttAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        m_sBackupPath = textPath.Text
        m_bSuccess = True
        Me.Close()

    End Sub

    Private Sub buttBrowse_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttBrowse.Click

        With browseDialog
            .Description = "Please select the location to backup the Bankstatement.mdb database"
            .SelectedPath = m_sBackupPath

            .ShowDialog()
            ' A cancelled browse leaves SelectedPath unchanged, so the box then shows the earlier
            ' path.
            textPath.Text = .SelectedPath
        End With

    End Sub
End Class
