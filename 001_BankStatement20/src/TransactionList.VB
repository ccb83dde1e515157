Public Class TransactionList
    Private m_List As New ADT.LinkedList
    Private m_nCurrentNdx As Integer
    Private m_nSize As Integer = 0

    Public ReadOnly Property size() As Integer
        Get
            Return m_nSize
        End Get
    End Property

    Public Function indexOf(ByVal trans As Transaction) As Integer
        Return m_List.indexOf(trans)
    End Function

    Public Sub add(ByVal trans As Transaction)
        ' if size > 0 then get the balance at the end of the list
        ' and add the transaction amount to it
        If size > 0 Then
            Dim dblBal As Double = getTransaction(size - 1).Balance
            If trans.TransactionType = TransType.eDeposit Then
                trans.Balance = dblBal + trans.Amount
            Else
                trans.Balance = dblBal - trans.Amount
            End If
        End If
        ' add trans to the list
        m_List.add(trans)
        m_nSize += 1
    End Sub

    Public Sub add(ByVal insertNdx As Integer, ByVal trans As Transaction)
        ' add trans to the list
        m_List.add(insertNdx, trans)
        m_nSize += 1

        updateBalances(insertNdx)
    End Sub

    Public Function modify(ByVal n As Integer, ByVal trans As Transaction) As Transaction
        m_List.modify(n, trans)
        updateBalances(n)
        Return trans
    End Function

    Public Function getTransaction(ByVal ListNdx As Integer) As Transaction
        Return m_List.getData(ListNdx)
    End Function

    Public Function remove(ByVal listNdx As Integer) As Transaction
        m_List.remove(listNdx)
        m_nSize -= 1
        ' adusts the balances of the transaction in the list
        updateBalances(listNdx)
    End Function

    Private Sub updateBalances(ByVal beginNdx As Integer)
        Dim dblBal As Double
        If beginNdx > 1 Then
            dblBal = getTransaction(beginNdx - 1).Balance
        Else
            dblBal = getTransaction(0).Amount
        End If
        Dim i As Integer
        For i = beginNdx To size - 1
            If i <> 0 Then      ' skip beginning balance
                Dim trans As Transaction = getTransaction(i)
                If trans.TransactionType = TransType.eDeposit Then
                    dblBal += trans.Amount
                Else
                    dblBal -= trans.Amount
                End If
                trans.Balance = dblBal
            End If
        Next
    End Sub

End Class
