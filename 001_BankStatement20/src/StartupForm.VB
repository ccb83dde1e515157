Public Class StartupForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private m_bSuccess As Boolean = False

    Public ReadOnly Property Successful() As Boolean
        Get
            Successful = m_bSuccess
        End Get
    End Property

    Public ReadOnly Property ShowAgain() As Boolean
        Get
            ShowAgain = (chkShow.Checked = False)
        End Get
    End Property

    Private Sub buttAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAccept.Click
        m_bSuccess = True
        Me.Close()
    End Sub

    Private Sub buttCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCancel.Click
        m_bSuccess = False
        Me.Close()
    End Sub

End Class
