Public Class Stack
    Private m_pHead As Node 'The head of the Stack
    Private m_nSize As Integer 'Stack Size

    'Returns the size of the Stack
    Public ReadOnly Property size() As Integer
        Get
            size = m_nSize
        End Get
    End Property

    'Default constructor
    Public Sub New()
        m_pHead = Nothing
        m_nSize = 0
    End Sub

    'Inserts an item ot the end of the Stack
    Public Sub push(ByVal obj As Object)
        Dim pNode As Node
        pNode = New Node
        pNode.data = obj
        ' The new node links to the old head, so pop returns the most recent push first.
        pNode.pNext = m_pHead
        m_pHead = pNode
        m_nSize += 1
    End Sub

    'Removes an item from the end of the Stack
    Public Function pop() As Object
        ' Nothing is returned both for an empty stack and for a pushed Nothing; isEmpty tells them
        ' apart.
        If isEmpty() Then Return Nothing

        pop = m_pHead.data
        ' After the last item is popped the head becomes Nothing, matching a size of 0.
        m_pHead = m_pHead.pNext
        m_nSize -= 1
    End Function

    'Returns wether the Stack is empty or not
    Public Function isEmpty() As Boolean
        isEmpty = (size = 0)
    End Function

    'Nested class representing a node
    Private Class Node
        Public data As Object 'The data of the node
        Public pNext As Object 'The pointer to the Next Node

        'The default constructor
        Public Sub New()
            Me.data = Nothing
            Me.pNext = Nothing
        End Sub
    End Class
End Class
