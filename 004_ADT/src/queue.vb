Public Class Queue
    Private m_nSize As Integer 'Queue Size
    Private m_pHead As Node 'The head of the Queue

    'Returns the size of the Queue
    Public ReadOnly Property size() As Integer
        Get
            size = m_nSize
        End Get
    End Property

    'Default constructor
    Public Sub New()
        m_nSize = 0
        m_pHead = Nothing
    End Sub

    'Inserts an item ot the end of the Queue
    Public Sub enqueue(ByVal obj As Object)
        Dim pNode As Node
        pNode = New Node
        pNode.data = obj
        ' The newest item becomes the head, so the oldest item is always the last node and dequeue
        ' has to walk the whole chain to reach it.
        pNode.pNext = m_pHead
        m_pHead = pNode
        m_nSize += 1
    End Sub

    'Removes an item from the head of the Queue
    Public Function dequeue() As Object
        If isEmpty() Then Return Nothing

        'Check if there is only one item
        If m_nSize = 1 Then
            ' With one node there is no previous node to unlink, so the head itself is cleared.
            dequeue = m_pHead.data

            m_pHead = Nothing
            m_nSize -= 1
            Return dequeue
        End If

        'Go to the end of the Queue
        Dim pNode As Node
        Dim pPrev As Node

        ' The walk ends with pNode on the oldest item and pPrev on the node just before it.
        pNode = m_pHead
        Do While Not pNode.pNext Is Nothing
            pPrev = pNode
            pNode = pNode.pNext
        Loop
        dequeue = pNode.data

        'Remove the last element
        pPrev.pNext = Nothing
        m_nSize -= 1
    End Function

    'Returns wether the Queue is empty or not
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
