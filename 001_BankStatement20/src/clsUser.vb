Option Strict Off
Option Explicit On
Imports Microsoft.Win32

''' <summary>
''' One user's settings, kept in the registry under SOFTWARE\Bank Statement\<user name>. They are
''' read when UserName is set and each is written back when it is changed. A description list
''' changed in place is written when it is assigned back to its property.
''' </summary>
Public Class clsUser
    ''' <summary>
    ''' The key sits under HKEY_LOCAL_MACHINE, and the user name is appended directly, so each user
    ''' gets its own subkey.
    ''' </summary>
    Private Const REG_PATH As String = "SOFTWARE\Bank Statement\"

    ''' <summary>
    ''' This stays empty until UserName is set. While it is empty, writeValue stores nothing, so the
    ''' setters change only the fields in memory.
    ''' </summary>
    Private m_sUserName As String = ""
    Private m_AccountFont As Font
    Private m_AccountColor As Color
    Private m_NotesFont As Font
    Private m_NotesColor As Color
    Private m_bStatusBC As Boolean
    Private m_nViewOption As Integer
    Private m_dateBegin As Date
    Private m_dateEnd As Date
    Private m_nNumDays As Integer
    Private m_sNotes As String
    ''' <summary>
    ''' Each list holds the saved descriptions for one transaction type. It is stored as a string
    ''' array, which the registry keeps as a multi-string value.
    ''' </summary>
    Private m_ATMDesc As LinkedList
    Private m_CheckDesc As LinkedList
    Private m_DebitDesc As LinkedList
    Private m_DepositDesc As LinkedList
    Private m_TransferDesc As LinkedList
    Private m_WithdrawalDesc As LinkedList

    Public Sub New()
        ' A new object holds the defaults and has no user, so nothing is read from or written to
        ' the registry yet.
        loadDefaults()
    End Sub

    ''' <summary>
    ''' Setting the name reads that user's settings; values not stored keep their defaults.
    ''' </summary>
    Public Property UserName() As String
        Get
            Return m_sUserName
        End Get
        Set(ByVal Value As String)
            ' The name is stored first because loadRegValues builds the key path from it.
            m_sUserName = Value
            ' Every field is reset and then reloaded, so any value changed in memory but not
            ' written is replaced.
            loadRegValues()
        End Set
    End Property

    Public Property AccountFont() As Font
        Get
            Return m_AccountFont
        End Get
        Set(ByVal Value As Font)
            m_AccountFont = Value
            ' The font is stored as a culture-invariant string, so reading it back does not depend
            ' on regional settings.
            writeValue("AccountFont", fontToString(Value))
        End Set
    End Property

    Public Property AccountColor() As Color
        Get
            Return m_AccountColor
        End Get
        Set(ByVal Value As Color)
            m_AccountColor = Value
            ' The colour is stored as its 32-bit ARGB integer. For example, Color.Black is stored
            ' as -16777216 (FF000000 in hex), and FromArgb in loadRegValues rebuilds it as an
            ' unnamed colour with the same value.
            writeValue("AccountColor", Value.ToArgb)
        End Set
    End Property

    Public Property NotesFont() As Font
        Get
            Return m_NotesFont
        End Get
        Set(ByVal Value As Font)
            m_NotesFont = Value
            writeValue("NotesFont", fontToString(Value))
        End Set
    End Property

    Public Property NotesColor() As Color
        Get
            Return m_NotesColor
        End Get
        Set(ByVal Value As Color)
            m_NotesColor = Value
            writeValue("NotesColor", Value.ToArgb)
        End Set
    End Property

    ''' <summary>
    ''' True when the status column shows its background colour.
    ''' </summary>
    Public Property StatusBC() As Boolean
        Get
            Return m_bStatusBC
        End Get
        Set(ByVal Value As Boolean)
            m_bStatusBC = Value
            ' The flag is stored as 1 or 0, and loadRegValues treats only 1 as True.
            writeValue("StatusBC", IIf(Value, 1, 0))
        End Set
    End Property

    ''' <summary>
    ''' PrefForm's codes: 0 all, 1 range, 2 one month, 3 two months, 4 six months, 5 last N days.
    ''' </summary>
    Public Property ViewOption() As Integer
        Get
            Return m_nViewOption
        End Get
        Set(ByVal Value As Integer)
            m_nViewOption = Value
            writeValue("ViewOption", Value)
        End Set
    End Property

    Public Property BeginDate() As Date
        Get
            Return m_dateBegin
        End Get
        Set(ByVal Value As Date)
            m_dateBegin = Value
            ' The date is stored as yyyy-MM-dd text and read back with CDate, so any time of day
            ' is dropped.
            writeValue("BeginDate", Format(Value, "yyyy-MM-dd"))
        End Set
    End Property

    Public Property EndDate() As Date
        Get
            Return m_dateEnd
        End Get
        Set(ByVal Value As Date)
            m_dateEnd = Value
            writeValue("EndDate", Format(Value, "yyyy-MM-dd"))
        End Set
    End Property

    Public Property NumDays() As Integer
        Get
            Return m_nNumDays
        End Get
        Set(ByVal Value As Integer)
            m_nNumDays = Value
            writeValue("NumDays", Value)
        End Set
    End Property

    Public Property Notes() As String
        Get
            Return m_sNotes
        End Get
        Set(ByVal Value As String)
            m_sNotes = Value
            writeValue("Notes", Value)
        End Set
    End Property

    Public Property ATMDescriptions() As LinkedList
        Get
            Return m_ATMDesc
        End Get
        Set(ByVal Value As LinkedList)
            m_ATMDesc = Value
            ' listToArray copies the list, so the registry holds a snapshot. An empty list writes
            ' a zero-length array.
            writeValue("ATMDescriptions", listToArray(Value))
        End Set
    End Property

    Public Property CheckDescriptions() As LinkedList
        Get
            Return m_CheckDesc
        End Get
        Set(ByVal Value As LinkedList)
            m_CheckDesc = Value
            writeValue("CheckDescriptions", listToArray(Value))
        End Set
    End Property

    Public Property DebitDescriptions() As LinkedList
        Get
            Return m_DebitDesc
        End Get
        Set(ByVal Value As LinkedList)
            m_DebitDesc = Value
            writeValue("DebitDescriptions", listToArray(Value))
        End Set
    End Property

    Public Property DepositDescriptions() As LinkedList
        Get
            Return m_DepositDesc
        End Get
        Set(ByVal Value As LinkedList)
            m_DepositDesc = Value
            writeValue("DepositDescriptions", listToArray(Value))
        End Set
    End Property

    Public Property TransferDescriptions() As LinkedList
        Get
            Return m_TransferDesc
        End Get
        Set(ByVal Value As LinkedList)
            m_TransferDesc = Value
            writeValue("TransferDescriptions", listToArray(Value))
        End Set
    End Property

    Public Property WithdrawalDescriptions() As LinkedList
        Get
            Return m_WithdrawalDesc
        End Get
        Set(ByVal Value As LinkedList)
            m_WithdrawalDesc = Value
            writeValue("WithdrawalDescriptions", listToArray(Value))
        End Set
    End Property

    ''' <summary>
    ''' Writes the defaults of a new user under the user's key.
    ''' </summary>
    Public Sub setDefaultRegValues()
        ' The fields are reset to defaults first, then each property is assigned its own field so
        ' its setter writes it. UserName must already be set, or every write is skipped and only
        ' the fields are reset.
        loadDefaults()
        AccountFont = m_AccountFont
        AccountColor = m_AccountColor
        NotesFont = m_NotesFont
        NotesColor = m_NotesColor
        StatusBC = m_bStatusBC
        ViewOption = m_nViewOption
        BeginDate = m_dateBegin
        EndDate = m_dateEnd
        NumDays = m_nNumDays
        Notes = m_sNotes
        ATMDescriptions = m_ATMDesc
        CheckDescriptions = m_CheckDesc
        DebitDescriptions = m_DebitDesc
        DepositDescriptions = m_DepositDesc
        TransferDescriptions = m_TransferDesc
        WithdrawalDescriptions = m_WithdrawalDesc
    End Sub

    Public Sub removeUserKey()
        ' Passing False means a missing key raises no error. The fields in memory keep their
        ' values.
        Registry.LocalMachine.DeleteSubKeyTree(REG_PATH & m_sUserName, False)
    End Sub

    Private Sub loadDefaults()
        m_AccountFont = New Font("Microsoft Sans Serif", 8.25)
        m_AccountColor = Color.Black
        m_NotesFont = New Font("Microsoft Sans Serif", 8.25)
        m_NotesColor = Color.Black
        m_bStatusBC = True
        m_nViewOption = 0
        ' By default the date range covers only the current day.
        m_dateBegin = Today
        m_dateEnd = Today
        ' The default span for the last-N-days view option is 30 days.
        m_nNumDays = 30
        m_sNotes = ""
        m_ATMDesc = New LinkedList
        m_CheckDesc = New LinkedList
        m_DebitDesc = New LinkedList
        m_DepositDesc = New LinkedList
        m_TransferDesc = New LinkedList
        m_WithdrawalDesc = New LinkedList
    End Sub

    Private Sub loadRegValues()
        ' OpenSubKey opens the key read-only and returns Nothing when it does not exist.
        Dim regKey As RegistryKey = Registry.LocalMachine.OpenSubKey(REG_PATH & m_sUserName)
        ' Defaults are loaded before the check, so a user with no key keeps every default and any
        ' missing value falls back to its default.
        loadDefaults()
        If regKey Is Nothing Then : Exit Sub : End If

        With regKey
            ' GetValue with no default returns Nothing for a missing value, and stringToFont then
            ' keeps the default font.
            m_AccountFont = stringToFont(.GetValue("AccountFont"), m_AccountFont)
            ' With Option Strict Off, the Object returned by GetValue is converted to Integer at
            ' run time.
            m_AccountColor = Color.FromArgb(.GetValue("AccountColor", m_AccountColor.ToArgb))
            m_NotesFont = stringToFont(.GetValue("NotesFont"), m_NotesFont)
            m_NotesColor = Color.FromArgb(.GetValue("NotesColor", m_NotesColor.ToArgb))
            ' A missing value yields 1 and so True, which matches the default. Any stored value
            ' other than 1, such as 0, gives False.
            m_bStatusBC = (.GetValue("StatusBC", 1) = 1)
            m_nViewOption = .GetValue("ViewOption", m_nViewOption)
            ' The default is passed in the same text form as the stored value, so CDate parses
            ' both cases the same way.
            m_dateBegin = CDate(.GetValue("BeginDate", Format(m_dateBegin, "yyyy-MM-dd")))
            m_dateEnd = CDate(.GetValue("EndDate", Format(m_dateEnd, "yyyy-MM-dd")))
            m_nNumDays = .GetValue("NumDays", m_nNumDays)
            m_sNotes = .GetValue("Notes", m_sNotes)
            ' A missing value gives Nothing, which arrayToList turns into an empty list.
            m_ATMDesc = arrayToList(.GetValue("ATMDescriptions"))
            m_CheckDesc = arrayToList(.GetValue("CheckDescriptions"))
            m_DebitDesc = arrayToList(.GetValue("DebitDescriptions"))
            m_DepositDesc = arrayToList(.GetValue("DepositDescriptions"))
            m_TransferDesc = arrayToList(.GetValue("TransferDescriptions"))
            m_WithdrawalDesc = arrayToList(.GetValue("WithdrawalDescriptions"))
            .Close()
        End With
    End Sub

    'Nothing is written for an object that has no user yet
    Private Sub writeValue(ByVal strName As String, ByVal objValue As Object)
        If m_sUserName = "" Then : Exit Sub : End If
        ' CreateSubKey opens the key for writing, creating it if it does not exist. Writing under
        ' HKEY_LOCAL_MACHINE needs rights to that hive.
        Dim regKey As RegistryKey = Registry.LocalMachine.CreateSubKey(REG_PATH & m_sUserName)
        ' SetValue picks the registry kind from the value's type: Integer becomes a DWORD, String
        ' a string, and String() a multi-string.
        regKey.SetValue(strName, objValue)
        regKey.Close()
    End Sub

    Private Function fontToString(ByVal objFont As Font) As String
        ' The Font converter produces text such as "Microsoft Sans Serif, 8.25pt", and
        ' stringToFont parses that text back.
        Return System.ComponentModel.TypeDescriptor.GetConverter(GetType(Font)).ConvertToInvariantString(objFont)
    End Function

    Private Function stringToFont(ByVal objValue As Object, ByVal defFont As Font) As Font
        If objValue Is Nothing Then : Return defFont : End If
        ' The stored Object is passed to a String parameter and converted at run time.
        Return System.ComponentModel.TypeDescriptor.GetConverter(GetType(Font)).ConvertFromInvariantString(objValue)
    End Function

    Private Function listToArray(ByVal list As LinkedList) As String()
        ' VB sizes arrays by upper bound, so size - 1 gives exactly size elements. A size of 0
        ' gives an upper bound of -1, which is an empty array.
        Dim arr(list.size - 1) As String
        Dim i As Integer
        For i = 0 To list.size - 1
            arr(i) = list.getData(i)
        Next
        Return arr
    End Function

    Private Function arrayToList(ByVal objValue As Object) As LinkedList
        Dim list As New LinkedList
        ' A missing registry value yields an empty list rather than Nothing.
        If objValue Is Nothing Then : Return list : End If
        Dim strDesc As String
        ' The stored string array is enumerated late-bound and its elements are appended in order,
        ' so the order of descriptions survives a save and load.
        For Each strDesc In objValue
            list.add(strDesc)
        Next
        Return list
    End Function
End Class
