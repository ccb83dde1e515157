Public Class CalendarForm
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    Private m_MainFrm As MainForm

    Public Sub init(ByVal frm As MainForm)
        m_MainFrm = frm
        ' Owned, so the calendar stays above the main window.
        Me.Owner = frm
    End Sub

    Private Sub CalendarForm_Closed(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Closed
        ' Closed from its own window: the calendar button and Tools > Calendar show it closed.
        m_MainFrm.toolCalendar.Pushed = False
        m_MainFrm.mnuToolCalendar.Checked = False
    End Sub
End Class
