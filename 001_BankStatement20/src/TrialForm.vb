''' <summary>
''' A small confirmation dialog that shows the text set through LabelText and records how it was
''' closed. OK sets Successful to True and Cancel sets it to False, both closing the form. Closing
''' it any other way leaves the flag as it was, which is False on a new form, so the caller reads
''' Successful after the form has closed.
''' </summary>
Public Class TrialForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private m_bSuccess As Boolean = False

    Public ReadOnly Property Successful() As Boolean
        Get
            Successful = m_bSuccess
        End Get
    End Property

    Public Property LabelText() As String
        Get
            LabelText = labelMsg.Text
        End Get
        Set(ByVal Value As String)
            labelMsg.Text = Value
        End Set
    End Property

    Private Sub buttOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttOK.Click
        m_bSuccess = True
        Me.Close()
    End Sub

    Private Sub buttCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCancel.Click
        m_bSuccess = False
        Me.Close()
    End Sub

End Class
