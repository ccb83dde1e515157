'Transaction types, wizard directions and their names as TransForm's lists show them
Public Module Globals
    Public Enum TransType
        eUnknown
        eDebit
        eCheck
        eDeposit
        eATM
        eWithdrawal
        eTransfer
    End Enum

    Public Enum WizDirection
        eNext
        ePrev
        eCancel
    End Enum

    ''' <summary>
    ''' Each name sits at the index of its TransType value, with "" at 0 for eUnknown, so
    ''' typeToString(eCheck) gives "Check"; a new enum member needs its name at the same place here.
    ''' </summary>
    Private ReadOnly m_sTypes() As String = {"", "Debit", "Check", "Deposit", "ATM", "Withdrawal", "Transfer"}
    Private ReadOnly m_sStatus() As String = {"Pending", "Cleared", "None"}

    Public Function typeToString(ByVal eType As TransType) As String
        ' Values outside the array give "" instead of an index error.
        If eType < 0 Or eType >= m_sTypes.Length Then Return ""
        Return m_sTypes(eType)
    End Function

    Public Function stringToType(ByVal sType As String) As TransType
        Dim n As Integer = Array.IndexOf(m_sTypes, sType)
        ' IndexOf gives -1 for an unlisted name and 0 for "", and both become eUnknown.
        If n < 1 Then Return TransType.eUnknown
        Return CType(n, TransType)
    End Function

    Public Function statusToString(ByVal nStatus As Short) As String
        If nStatus < 0 Or nStatus >= m_sStatus.Length Then Return ""
        Return m_sStatus(nStatus)
    End Function

    Public Function stringToStatus(ByVal sStatus As String) As Short
        ' Gives the name's index, so "Cleared" is 1, or -1 for a name not listed.
        Return Array.IndexOf(m_sStatus, sStatus)
    End Function
End Module
