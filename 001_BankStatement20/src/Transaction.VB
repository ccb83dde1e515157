Public Class Transaction
    ' members
    Private eType As TransType = TransType.eUnknown
    Private sDescription As String = ""
    Private dblAmount As Double = 0
    Private dblBalance As Double = 0
    Private sChkNum As String = ""
    Private dDate As Date = Today
    Private sSymbol As String = ""
    Private nListNdx As Integer = -1
    Private nStatus As Short
    Private strNotes As String = ""
    Private m_nViewNdx As Integer = -1


    Public Property ViewIndex() As Integer
        Get
            Return m_nViewNdx
        End Get
        Set(ByVal Value As Integer)
            m_nViewNdx = Value
        End Set
    End Property

    Public Property Notes() As String
        Get
            Return strNotes
        End Get
        Set(ByVal Value As String)
            strNotes = Value
        End Set
    End Property

    Public Property TransactionType() As Globals.TransType
        Get
            Return eType
        End Get
        Set(ByVal Value As Globals.TransType)
            eType = Value
        End Set
    End Property

    Public Property Description() As String
        Get
            Return sDescription
        End Get
        Set(ByVal Value As String)
            sDescription = Value
        End Set
    End Property

    Public Property Amount() As Double
        Get
            Return dblAmount
        End Get
        Set(ByVal Value As Double)
            dblAmount = Value
        End Set
    End Property

    Public Property Balance() As Double
        Get
            Return dblBalance
        End Get
        Set(ByVal Value As Double)
            dblBalance = Value
        End Set
    End Property

    Public Property CheckNumber() As String
        Get
            Return sChkNum
        End Get
        Set(ByVal Value As String)
            sChkNum = Value
        End Set
    End Property

    Public Property TransactionDate() As Date
        Get
            Return dDate
        End Get
        Set(ByVal Value As Date)
            dDate = Value
        End Set
    End Property

    Public Property DepositSymbol() As String
        Get
            Return sSymbol
        End Get
        Set(ByVal Value As String)
            sSymbol = Value
        End Set
    End Property

    Public Property TransactionListIndex() As Integer
        Get
            Return nListNdx
        End Get
        Set(ByVal Value As Integer)
            nListNdx = Value
        End Set
    End Property

    Public Property Status() As Short
        Get
            Return nStatus
        End Get
        Set(ByVal Value As Short)
            nStatus = Value
        End Set
    End Property

    Public Function amtToString() As String
        Return Format(dblAmount, "#,###,##0.00")
    End Function

    Public Function balToString() As String
        Return Format(dblBalance, "#,###,##0.00")
    End Function

End Class
