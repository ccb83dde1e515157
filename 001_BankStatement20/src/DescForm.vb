''' <summary>
''' Edits the user's descriptions of each transaction type on copies of the lists; Accept stores
''' them in the user's settings.
''' </summary>
Public Class DescForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' The user whose six description lists Accept replaces; nothing is written to it before then.
    ''' </summary>
    Private m_userObj As clsUser
    ' By TransType; index 0 (eUnknown) is not used
    Private m_DescLists(TransType.eTransfer) As LinkedList

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    ''' <summary>
    ''' Each list is copied, so edits stay on this form until Accept and Cancel leaves the user's
    ''' lists as they were. The copies must exist before SelectedIndex is set, because the change
    ''' handler it fires reads them to fill the list box.
    ''' </summary>
    Public Sub init(ByVal userObj As clsUser)
        m_userObj = userObj
        m_DescLists(TransType.eDebit) = copyList(userObj.DebitDescriptions)
        m_DescLists(TransType.eCheck) = copyList(userObj.CheckDescriptions)
        m_DescLists(TransType.eDeposit) = copyList(userObj.DepositDescriptions)
        m_DescLists(TransType.eATM) = copyList(userObj.ATMDescriptions)
        m_DescLists(TransType.eWithdrawal) = copyList(userObj.WithdrawalDescriptions)
        m_DescLists(TransType.eTransfer) = copyList(userObj.TransferDescriptions)
        cboType.SelectedIndex = 0
    End Sub

    ''' <summary>
    ''' A new list holding the same items in the same order, so adding or removing here leaves the
    ''' source list's structure alone.
    ''' </summary>
    Private Function copyList(ByVal list As LinkedList) As LinkedList
        Dim i As Integer
        copyList = New LinkedList
        For i = 0 To list.size - 1
            copyList.add(list.getData(i))
        Next
    End Function

    ''' <summary>
    ''' Combo text that names no type maps to eUnknown, slot 0, which holds no list.
    ''' </summary>
    Private Function currentList() As LinkedList
        Return m_DescLists(stringToType(cboType.Text))
    End Function

    ''' <summary>
    ''' The list box mirrors the current list item for item, so a list box index is also the list
    ''' index, which buttRemove relies on.
    ''' </summary>
    Private Sub cboType_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.SelectedIndexChanged
        Dim i As Integer
        lstDesc.Items.Clear()
        With currentList()
            For i = 0 To .size - 1
                lstDesc.Items.Add(.getData(i))
            Next
        End With
    End Sub

    ' A description already in the list is not added twice
    Private Sub buttAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAdd.Click
        ' Only text that is empty after trimming is refused; other text is stored as typed, spaces
        ' included.
        If Len(Trim(textDesc.Text)) = 0 Or currentList().contains(textDesc.Text) Then Exit Sub
        currentList().add(textDesc.Text)
        lstDesc.Items.Add(textDesc.Text)
        textDesc.Text = ""
    End Sub

    Private Sub buttRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttRemove.Click
        If lstDesc.SelectedIndex < 0 Then Exit Sub
        ' The model is changed first, while SelectedIndex still points at the item; RemoveAt then
        ' changes the selection.
        currentList().remove(lstDesc.SelectedIndex)
        lstDesc.Items.RemoveAt(lstDesc.SelectedIndex)
    End Sub

    Private Sub buttAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAccept.Click
        ' All six edited copies replace the user's lists, changed or not.
        With m_userObj
            .DebitDescriptions = m_DescLists(TransType.eDebit)
            .CheckDescriptions = m_DescLists(TransType.eCheck)
            .DepositDescriptions = m_DescLists(TransType.eDeposit)
            .ATMDescriptions = m_DescLists(TransType.eATM)
            .WithdrawalDescriptions = m_DescLists(TransType.eWithdrawal)
            .TransferDescriptions = m_DescLists(TransType.eTransfer)
        End With
        Me.Close()
    End Sub

    ''' <summary>
    ''' The edited copies are dropped with the form.
    ''' </summary>
    Private Sub buttCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCancel.Click
        Me.Close()
    End Sub
End Class
