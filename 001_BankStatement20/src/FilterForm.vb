''' <summary>
''' Lists the transactions of an account window that match a type, a status and a text held in
''' the description.
''' </summary>
Public Class FilterForm
    Inherits System.Windows.Forms.Form

    Private m_AcctFrm As AccountForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    Public Sub init(ByVal frmAcct As AccountForm)
        m_AcctFrm = frmAcct
        Me.Text = "Filter: " & frmAcct.AccountName & " (" & frmAcct.UserName & ")"
        cboType.SelectedIndex = 0
        cboStatus.SelectedIndex = 0
    End Sub

    ' "All" is item 0 of both lists; the opening balance is never listed
    Private Sub buttFilter_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttFilter.Click
        Dim i As Integer, trans As Transaction, item As ListViewItem
        lstTrans.Items.Clear()
        With m_AcctFrm.TransactionList
            For i = 1 To .size - 1
                trans = .getTransaction(i)
                If (cboType.SelectedIndex = 0 Or typeToString(trans.TransactionType) = cboType.Text) _
                   And (cboStatus.SelectedIndex = 0 Or statusToString(trans.Status) = cboStatus.Text) _
                   And (Len(textDesc.Text) = 0 Or InStr(trans.Description, textDesc.Text, CompareMethod.Text) > 0) Then
                    item = lstTrans.Items.Add(trans.TransactionDate.ToShortDateString)
                    item.SubItems.Add(typeToString(trans.TransactionType))
                    item.SubItems.Add(trans.CheckNumber)
                    item.SubItems.Add(trans.Description)
                    item.SubItems.Add(trans.amtToString)
                    item.SubItems.Add(statusToString(trans.Status))
                End If
            Next
        End With
    End Sub
End Class
