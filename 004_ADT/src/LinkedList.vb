Public Class LinkedList
    Private m_pHead As Node 'Pointer to the head of the Linked List
    Private m_pTail As Node 'Pointer to the tail of the Linked List
    Private m_nSize As Integer 'Size of the Linked List
    'Return the size of the Linked List
    Public ReadOnly Property size() As Integer
        Get
            size = m_nSize
        End Get
    End Property
    'Default Constructor
    Public Sub New()
        m_pHead = Nothing
        m_pTail = Nothing
        m_nSize = 0
    End Sub
    'Add an item to the end of the Linked List
    Public Sub add(ByVal obj As Object)
        Dim pNode As Node
        pNode = New Node
        pNode.data = obj
        If isEmpty() Then
            ' The first node is both head and tail, with no neighbours on either side.
            m_pHead = pNode
            m_pTail = pNode
        Else
            pNode.left = m_pTail
            m_pTail.right = pNode
            m_pTail = pNode
        End If
        m_nSize += 1
    End Sub
    'Insert a node at the given position
    Public Sub add(ByVal n As Integer, ByVal obj As Object)
        'Validate the index
        If n < 0 Or n > size() Then Exit Sub
        'Check for the condition to add a node
        If (isEmpty()) Or n = size() Then
            ' An index equal to size appends at the tail. Indexes outside 0 to size are ignored
            ' without notice.
            add(obj)
        Else
            Dim pNode As Node
            pNode = New Node
            pNode.data = obj
            'Check if the index points to the head of the Linked List
            If n = 0 Then
                pNode.right = m_pHead
                m_pHead.left = pNode
                m_pHead = pNode
                m_nSize += 1
            Else
                'Find the node at the given position
                Dim i As Integer
                Dim pTmp As Node
                Dim pPrev As Node
                pTmp = m_pHead
                ' After n steps pTmp sits at the old index n and pPrev at n - 1. For example, n =
                ' 2 in [a, b, c] gives pPrev = b and pTmp = c, so the new node lands at index 2.
                For i = 1 To n
                    pPrev = pTmp
                    pTmp = pTmp.right
                Next
                pNode.right = pTmp
                pNode.left = pPrev
                pTmp.left = pNode
                pPrev.right = pNode
                m_nSize += 1
            End If
        End If
    End Sub
    'Find a node with the given data
    Public Function indexOf(ByVal obj As Object) As Integer
        ' Any runtime error during the search, including reading past the last node, jumps to
        ' ErrExit and reports -1.
        On Error GoTo ErrExit
        If isEmpty() Then Return -1
        'Traverse the linked list searching for the object
        Dim i As Integer
        Dim pNode As Node
        pNode = m_pHead
        For i = 0 To size()
            ' The first equal item wins when there are duplicates. Two Nothing values count as
            ' equal.
            If Object.Equals(pNode.data, obj) Then Return i
            pNode = pNode.right
        Next
ErrExit:
        Return -1
    End Function
    'Returns wether the list is empty or not
    Public Function isEmpty() As Boolean
        isEmpty = (size() = 0)
    End Function
    'Returns the data at the given position
    Public Function getData(ByVal n As Integer) As Object
        If isEmpty() Or n >= size() Or n < 0 Then Return Nothing
        Dim pNode As Node
        Dim i As Integer
        pNode = m_pHead
        For i = 1 To n
            pNode = pNode.right
        Next
        getData = pNode.data
    End Function
    Public Function getData(ByVal obj As Object) As Object
        ' An absent value gives -1, which getData's range check turns into Nothing.
        getData = getData(indexOf(obj))
    End Function
    'Removes the object at the given position
    Public Function remove(ByVal n As Integer) As Object
        'Validate the index and get the data
        Dim pNode As Node
        ' The range is checked on the index, so an item that holds Nothing is removed too.
        remove = getData(n)

        If isEmpty() Or n >= size() Or n < 0 Then
            remove = Nothing
            Exit Function
        End If
        'Remove the node
        'Check if the node is the head
        If n = 0 And size() > 1 Then
            m_pHead = m_pHead.right
            m_nSize -= 1
        ElseIf n = 0 Then
            m_pHead = Nothing
            m_pTail = Nothing
            m_nSize -= 1
        ElseIf n = size() - 1 Then
            'Check if the nodei s the tail
            m_pTail = m_pTail.left
            ' The new tail must drop its link so a forward walk stops here.
            m_pTail.right = Nothing
            m_nSize -= 1
        Else
            'Go to the node at the given position
            Dim pPrev As Node
            Dim i As Integer
            pNode = m_pHead
            For i = 1 To n
                pPrev = pNode
                pNode = pNode.right
            Next
            ' pPrev is at n - 1 and pNode moves to n + 1, so the node at n is skipped. For
            ' example, n = 2 in [a, b, c, d] links b to d.
            pNode = pNode.right
            pPrev.right = pNode
            pNode.left = pPrev
            m_nSize -= 1
        End If
    End Function
    'Removes an object with the given data
    Public Function remove(ByVal obj As Object) As Object
        ' Only the first equal item is removed.
        remove = remove(indexOf(obj))
    End Function
    'Changes the data at the given position
    Public Sub modify(ByVal n As Integer, ByVal obj As Object)
        If isEmpty() Or n < 0 Or n >= size() Then Exit Sub
        Dim pNode As Node
        Dim i As Integer
        pNode = m_pHead
        For i = 1 To n
            pNode = pNode.right
        Next
        pNode.data = obj
    End Sub
    Public Sub modify(ByVal curObj As Object, ByVal obj As Object)
        ' The first equal item is replaced. If there is no match, the index is -1 and nothing
        ' changes.
        modify(indexOf(curObj), obj)
    End Sub
    'Returns wether the Linked List contains the given data or not
    Public Function contains(ByVal obj As Object) As Boolean
        ' A string matches by value, while a nested list matches only by reference.
        contains = (indexOf(obj) >= 0)
    End Function
    Private Sub main()
        Dim mylist As LinkedList
        Dim mylist2 As LinkedList
        Dim mylist3 As LinkedList
        mylist = New LinkedList
        mylist2 = New LinkedList
        mylist3 = New LinkedList
        mylist.add("hello")
        mylist2.add("supper")
        mylist.add(mylist2)
        MsgBox(mylist.contains(mylist2))
        MsgBox(mylist.contains("hello"))
    End Sub
    'Nested class representing a node
    Private Class Node
        Public data As Object 'The data of the node
        Public right As Object 'The pointer to the Next Node
        Public left As Object 'The pointer to the Previous Node
        'The default constructor
        Public Sub New()
            Me.data = Nothing
            Me.right = Nothing
            Me.left = Nothing
        End Sub
    End Class
End Class
