' Dialog for entering bank transactions in three modes chosen by init: adding a batch, editing one
' existing transaction, or inserting one new transaction. In add mode each Add click validates the
' fields, builds a Transaction and appends it both to m_addedTrans and as a numbered row in
' lstTrans, and Accept just closes. In edit or insert mode Accept validates and builds the single
' transaction instead. The caller must call init before showing the form, then read Successful and
' TransactionList after it closes. Description choices come from the user object's per-type lists
' and are reloaded whenever the type or those lists change.
Imports System.Drawing
Imports System.ComponentModel
Imports System.Windows.Forms
Imports System.Data
Imports ADT

Public Class TransForm
    Inherits System.Windows.Forms.Form
    Private m_addedTrans As LinkedList 'List of added transactions by user
    ''' <summary>
    ''' Mode flags set by init; edit with insert both true follows the insert path when loading the
    ''' fields.
    ''' </summary>
    Private m_bEdit As Boolean, m_bInsert As Boolean
    Private m_sUser As String
    Private m_bSuccess As Boolean
    Private m_Trans As Transaction
    ''' <summary>
    ''' Replaced by the caller's user object in init; it supplies the per-type description lists.
    ''' </summary>
    Private m_UserObject As New clsUser
    ''' <summary>
    ''' Existing account transactions, scanned only to reject duplicate check numbers.
    ''' </summary>
    Private m_transList As TransactionList


    Public ReadOnly Property TransactionList() As LinkedList
        Get
            Return m_addedTrans
        End Get
    End Property

    Public ReadOnly Property Successful() As Boolean
        Get
            Return m_bSuccess
        End Get
    End Property

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' Must run before any button is used, because it creates a fresh m_addedTrans. Accept starts
    ''' enabled only in edit or insert mode; in add mode it is enabled by the first Add. In edit
    ''' mode the type always comes from trans, ignoring eTrans.
    ''' </summary>
    Public Sub init(ByVal objUser As clsUser, ByVal transList As TransactionList, Optional ByVal eTrans As TransType = TransType.eUnknown, Optional ByVal bEdit As Boolean = False, Optional ByVal trans As Transaction = Nothing, Optional ByVal bInsert As Boolean = False)
        Dim sType As String
        m_transList = transList
        m_UserObject = objUser
        m_bEdit = bEdit
        m_bInsert = bInsert

        buttAccept.Enabled = bEdit Or bInsert
        If bEdit Then
            eTrans = trans.TransactionType
        End If
        m_Trans = trans
        sType = typeToString(eTrans)
        If bEdit And Not bInsert Then
            Me.cboDate.Value = trans.TransactionDate
            Me.cboDesc.Text = trans.Description
            Me.cboStatus.Text = statusToString(trans.Status)
            Me.textCheck.Text = trans.CheckNumber
            Me.grpAdded.Enabled = False
            Me.buttAdd.Enabled = False
            Me.textNotes.Text = trans.Notes
            Me.textAmt.Text = trans.Amount
            ' The first transaction in the list also locks description, status and check number.
            If Me.m_Trans.TransactionListIndex = 0 Then
                'can't change the type of the very first transaction
                Me.cboType.Enabled = False
                Me.cboDesc.Enabled = False
                Me.cboStatus.Enabled = False
                Me.textCheck.Enabled = False
            End If
        ElseIf bInsert Then
            Me.grpAdded.Enabled = False
            Me.buttAdd.Enabled = False
            Me.cboDate.Value = Today
            Me.cboDesc.Text = ""
        Else
            Me.cboDate.Value = Today
            Me.cboDesc.Text = ""
            Me.grpAdded.Enabled = True
            Me.textNotes.Text = ""
            Me.textAmt.Text = ""
        End If

        ' Setting the type text can raise cboType_TextChanged, which sets the check-number box
        ' state and reloads the descriptions.
        Me.cboType.Text = sType
        Me.m_addedTrans = New ADT.LinkedList
        populateDesc(eTrans)

    End Sub

    ''' <summary>
    ''' Keeps the typed description across the reload, but puts it back only when the chosen type
    ''' supplied at least one entry. A type with no matching case leaves the list empty.
    ''' </summary>
    Private Sub populateDesc(ByVal eTrans As TransType)
        Dim i As Integer, sOld As String
        sOld = Me.cboDesc.Text
        Me.cboDesc.Items.Clear()
        Select Case eTrans
            Case TransType.eATM
                With m_UserObject.ATMDescriptions
                    For i = 0 To .Size - 1
                        Me.cboDesc.Items.Add(.getData(i))
                    Next i
                End With
            Case TransType.eCheck
                With m_UserObject.CheckDescriptions
                    For i = 0 To .Size - 1
                        Me.cboDesc.Items.Add(.getData(i))
                    Next i
                End With
            Case TransType.eDebit
                With m_UserObject.DebitDescriptions
                    For i = 0 To .Size - 1
                        Me.cboDesc.Items.Add(.getData(i))
                    Next i
                End With
            Case TransType.eDeposit
                With m_UserObject.DepositDescriptions
                    For i = 0 To .Size - 1
                        Me.cboDesc.Items.Add(.getData(i))
                    Next i
                End With
            Case TransType.eTransfer
                With m_UserObject.TransferDescriptions
                    For i = 0 To .Size - 1
                        Me.cboDesc.Items.Add(.getData(i))
                    Next i
                End With
            Case TransType.eWithdrawal
                With m_UserObject.WithdrawalDescriptions
                    For i = 0 To .Size - 1
                        Me.cboDesc.Items.Add(.getData(i))
                    Next i
                End With
        End Select

        If cboDesc.Items.Count > 0 Then
            cboDesc.Text = sOld
        End If
    End Sub

    ''' <summary>
    ''' Collects one transaction into the batch; the form fields stay filled so similar entries can
    ''' be added quickly.
    ''' </summary>
    Private Sub buttAdd_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAdd.Click
        Dim newTrans As Transaction
        ' validInput may rewrite textAmt, so the fields are read only after it passes.
        If Not validInput() Then Exit Sub
        newTrans = New Transaction()
        With newTrans
            .Amount = textAmt.Text
            .CheckNumber = textCheck.Text
            .TransactionType = ADT.Globals.stringToType(cboType.Text)
            .TransactionDate = cboDate.Value
            .Notes = textNotes.Text
            .Status = ADT.Globals.stringToStatus(cboStatus.Text)
            .Description = cboDesc.Text
        End With
        ' The row label is the position before appending, so the first entry is "1)". Items(size)
        ' addresses the new row because lstTrans and m_addedTrans are kept the same length.
        Me.lstTrans.Items.Add(m_addedTrans.size + 1 & ")")
        Me.lstTrans.Items(m_addedTrans.size).SubItems.Add(newTrans.Amount)
        Me.lstTrans.Items(m_addedTrans.size).SubItems.Add(newTrans.Description)
        m_addedTrans.add(newTrans)
        buttAccept.Enabled = True

    End Sub

    ''' <summary>
    ''' Shows a message and returns False on the first failed check.
    ''' </summary>
    Private Function validInput() As Boolean
        Dim trans As Transaction, i As Integer, j As Integer

        ' An unlisted type is accepted only when editing the first transaction, whose type box is
        ' disabled.
        If Not cboType.Items.Contains(cboType.Text) Then
            If m_bEdit Then
                If m_Trans.TransactionListIndex > 0 Then
                    showError("Unrecognized transaction type." + vbCr + "Please select a type from the list.")
                    Return False
                End If
            Else
                showError("Unrecognized transaction type." + vbCr + "Please select a type from the list.")
                Return False
            End If
        End If

        If cboType.Text = "Check" Then
            If Len(textCheck.Text) = 0 Then
                showError("Please enter the check number for this check.")
                Return False
            ElseIf Not (m_bEdit And (Not m_Trans Is Nothing)) OrElse m_Trans.CheckNumber.ToUpper() <> textCheck.Text.ToUpper() Then

                'if you are changing the type and check number fields of your current transaction
                ' then the following loop would return false because it is comparing to itself.

                'also, moves from other check#'s are ok so long as the new check# is
                ' different from any other check number in the account

                For i = 0 To m_transList.size - 1
                    trans = m_transList.getTransaction(i)
                    If trans.TransactionType = TransType.eCheck And trans.CheckNumber.ToUpper() = textCheck.Text.ToUpper() Then
                        showError("The check number entered has already been used in this account.")
                        Return False
                    End If
                Next
                For j = 0 To m_addedTrans.size - 1
                    trans = m_addedTrans.getData(j)
                    If trans.TransactionType = TransType.eCheck And trans.CheckNumber.ToUpper() = textCheck.Text.ToUpper Then
                        showError("The check number entered has already been used in this account.")
                        Return False
                    End If
                Next
            End If
        End If
        If Not IsNumeric(textAmt.Text) Then
            showError("Amount entered is not numeric.")
            Return False
        End If

        ' Strips one leading character that is neither digit nor point, so "$12.50" that passed
        ' the numeric check is stored as "12.50".
        If IsNumeric(Mid(textAmt.Text, 1, 1)) = False And Mid(textAmt.Text, 1, 1) <> "." Then
            textAmt.Text = Mid(textAmt.Text, 2)
        End If

        If Not cboStatus.Items.Contains(cboStatus.Text) Then
            showError("Unrecognized status. Please choose a status from the list.")
            Return False
        End If

        Return True
    End Function

    Private Sub cboType_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles cboType.TextChanged
        If cboType.Text = "Check" Then
            textCheck.Enabled = True
        Else
            ' Leaving the Check type clears the number, so a stale check number is never saved
            ' with another type.
            textCheck.Text = ""
            textCheck.Enabled = False
        End If
        populateDesc(ADT.Globals.stringToType(cboType.Text))
    End Sub

    Private Sub buttCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttCancel.Click
        m_bSuccess = False
        Me.Close()
    End Sub

    ''' <summary>
    ''' In add mode the batch is already in m_addedTrans, so this only reports success.
    ''' </summary>
    Private Sub buttAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttAccept.Click
        Dim newTrans As Transaction
        ' AndAlso skips validation in add mode, where each entry was validated when added.
        If (m_bEdit Or m_bInsert) AndAlso Not validInput() Then Exit Sub
        m_bSuccess = False
        If m_bEdit Or m_bInsert Then
            newTrans = New Transaction()
            With newTrans
                .Amount() = textAmt.Text
                .CheckNumber = textCheck.Text
                .TransactionType = stringToType(cboType.Text)
                .TransactionDate = cboDate.Value
                .Description = cboDesc.Text
                .Notes = textNotes.Text
                If m_bEdit Then
                    ' An edited transaction keeps its list and view positions and its balance, so
                    ' the caller can put it back in place.
                    .TransactionListIndex = m_Trans.TransactionListIndex
                    .ViewIndex = m_Trans.ViewIndex
                End If
                .Status = stringToStatus(cboStatus.Text)
                If (m_bEdit) Then
                    .Balance = m_Trans.Balance
                End If
                ' The first transaction's balance is its own amount, e.g. an opening amount of 500
                ' gives a balance of 500.
                If m_bEdit And (.TransactionListIndex = 0) Then
                    .Balance = .Amount
                End If
            End With
            m_addedTrans.add(newTrans)
        End If
        m_bSuccess = True
        ' Closing a modal dialog leaves it undisposed, so the caller can still read TransactionList
        ' and Successful. (Under Mono a dialog that is only hidden leaves the main window disabled.)
        Me.Close()
    End Sub

    ''' <summary>
    ''' Lets the user edit the description lists, then reloads them for the current type so changes
    ''' show at once.
    ''' </summary>
    Private Sub buttDesc_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttDesc.Click
        Dim frmDesc As New DescForm

        With frmDesc
            .init(Me.m_UserObject)
            .ShowDialog()
            .Dispose()
        End With
        populateDesc(ADT.Globals.stringToType(cboType.Text))
    End Sub

    Private Sub buttRemove_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttRemove.Click
        ' The selected row index matches the batch position because both lists are appended and
        ' removed in step.
        Me.m_addedTrans.remove(Me.lstTrans.SelectedIndices(0))
        Me.lstTrans.Items.RemoveAt(Me.lstTrans.SelectedItems(0).Index)
        buttRemove.Enabled = False
        ' Accept stays usable only while the batch still holds an entry.
        buttAccept.Enabled = (Me.lstTrans.Items.Count > 0)
    End Sub

    ''' <summary>
    ''' Remove is only enabled while a row is selected, since buttRemove_Click reads the first
    ''' selected index.
    ''' </summary>
    Private Sub lstTrans_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles lstTrans.MouseUp
        If lstTrans.SelectedItems.Count < 1 Then
            buttRemove.Enabled = False
        Else
            buttRemove.Enabled = True
        End If
    End Sub

End Class
