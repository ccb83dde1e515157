' Checks the ADT list, stack and queue and the Globals name mappings with xUnit. Lists are built
' through listOf and read back through contents, so each order check is a string compare: "abc"
' means "a" at index 0.
Imports ADT
Imports Xunit

Public Class LinkedListTests
    Private Function listOf(ByVal ParamArray items() As Object) As LinkedList
        Dim list As New LinkedList
        For Each item As Object In items
            list.add(item)
        Next
        Return list
    End Function

    ''' <summary>
    ''' Concatenates the items in index order with getData.
    ''' </summary>
    Private Function contents(ByVal list As LinkedList) As String
        Dim s As String = ""
        For i As Integer = 0 To list.size - 1
            s &= list.getData(i)
        Next
        Return s
    End Function

    <Fact>
    Public Sub AppendKeepsOrder()
        Dim list As LinkedList = listOf("a", "b", "c")
        Assert.Equal(3, list.size)
        Assert.Equal("abc", contents(list))
    End Sub

    <Fact>
    Public Sub InsertAtHeadMiddleAndTail()
        ' After "a" goes in at 0 the list is a,b,d; index 2 puts "c" before "d"; index 4 equals
        ' the size and appends. Index 9 is past the end and adds nothing, so the size stays 5.
        Dim list As LinkedList = listOf("b", "d")
        list.add(0, "a")
        list.add(2, "c")
        list.add(4, "e")
        Assert.Equal("abcde", contents(list))
        list.add(9, "x")
        Assert.Equal(5, list.size)
    End Sub

    <Fact>
    Public Sub RemoveByIndexHeadMiddleAndTail()
        ' Removing index 0 gives "a" and leaves b,c,d,e; index 3 is then the tail "e"; index 1 is
        ' "c", leaving b,d. The later append checks that the list still ends correctly after its
        ' tail was removed.
        Dim list As LinkedList = listOf("a", "b", "c", "d", "e")
        Assert.Equal("a", list.remove(0))
        Assert.Equal("e", list.remove(3))
        Assert.Equal("c", list.remove(1))
        Assert.Equal("bd", contents(list))
        list.add("f")
        Assert.Equal("bdf", contents(list))
        Assert.Null(list.remove(7))
    End Sub

    <Fact>
    Public Sub RemoveByValueHeadAndTail()
        Dim list As LinkedList = listOf("a", "b", "c")
        ' CObj makes the call take the value overload rather than the index one.
        list.remove(CObj("a"))
        list.remove(CObj("c"))
        Assert.Equal("b", contents(list))
        list.remove(CObj("b"))
        Assert.True(list.isEmpty())
    End Sub

    <Fact>
    Public Sub IndexOfMissingAndGetDataOutOfRange()
        Dim list As LinkedList = listOf("a", "b")
        Assert.Equal(1, list.indexOf("b"))
        Assert.Equal(-1, list.indexOf("z"))
        ' Index 2 equals the size, so both it and -1 fall outside the list.
        Assert.Null(list.getData(2))
        Assert.Null(list.getData(-1))
        Assert.Equal(-1, New LinkedList().indexOf("a"))
    End Sub

    <Fact>
    Public Sub ModifyAndContains()
        Dim list As LinkedList = listOf("a", "b", "c")
        list.modify(1, "x")
        ' CObj again picks the by-value overload.
        list.modify(CObj("c"), "y")
        Assert.Equal("axy", contents(list))
        Assert.True(list.contains("x"))
        Assert.False(list.contains("b"))
        Dim inner As LinkedList = listOf("q")
        list.add(inner)
        Assert.True(list.contains(inner))
        ' A separate list with the same item is not found, so for lists contains matches only the
        ' same object.
        Assert.False(list.contains(listOf("q")))
    End Sub
End Class

Public Class StackQueueTests
    <Fact>
    Public Sub StackIsLastInFirstOut()
        Dim s As New Stack
        Assert.True(s.isEmpty())
        ' Popping an empty stack gives Nothing instead of failing.
        Assert.Null(s.pop())
        s.push(1) : s.push(2) : s.push(3)
        Assert.Equal(3, s.pop())
        Assert.Equal(2, s.pop())
        Assert.Equal(1, s.size)
        Assert.Equal(1, s.pop())
        Assert.True(s.isEmpty())
    End Sub

    <Fact>
    Public Sub QueueIsFirstInFirstOut()
        Dim q As New Queue
        ' Dequeuing an empty queue also gives Nothing.
        Assert.Null(q.dequeue())
        q.enqueue(1) : q.enqueue(2) : q.enqueue(3)
        Assert.Equal(1, q.dequeue())
        Assert.Equal(2, q.dequeue())
        Assert.Equal(3, q.dequeue())
        Assert.True(q.isEmpty())
    End Sub
End Class

Public Class GlobalsTests
    <Fact>
    Public Sub TypeNamesBothWays()
        ' Each of the six type names converts to a type and back unchanged.
        Dim names() As String = {"Debit", "Check", "Deposit", "ATM", "Withdrawal", "Transfer"}
        For Each name As String In names
            Assert.Equal(name, Globals.typeToString(Globals.stringToType(name)))
        Next
        Assert.Equal(Globals.TransType.eATM, Globals.stringToType("ATM"))
        ' Text naming no type maps to eUnknown, whose name is the empty string.
        Assert.Equal(Globals.TransType.eUnknown, Globals.stringToType("Loan"))
        Assert.Equal("", Globals.typeToString(Globals.TransType.eUnknown))
    End Sub

    <Fact>
    Public Sub StatusNamesBothWays()
        Assert.Equal("Pending", Globals.statusToString(0))
        Assert.Equal("Cleared", Globals.statusToString(1))
        Assert.Equal("None", Globals.statusToString(2))
        Assert.Equal(1S, Globals.stringToStatus("Cleared"))
        Assert.Equal(2S, Globals.stringToStatus("None"))
        ' A status name that is not known maps to -1.
        Assert.Equal(-1S, Globals.stringToStatus("Lost"))
    End Sub
End Class
