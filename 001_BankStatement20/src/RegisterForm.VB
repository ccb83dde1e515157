Imports System.ComponentModel

Public Class RegisterForm

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call

    End Sub

    Private m_bSuccess As Boolean
    Private m_sKey As String

    Public ReadOnly Property Successful() As Boolean
        Get
            Return m_bSuccess
        End Get
    End Property

    Public ReadOnly Property KeyString() As String
        Get
            Return m_sKey
        End Get
    End Property

    Private Sub buttClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttClose.Click
        m_bSuccess = False
        Me.Close()
    End Sub

    Private Sub text1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles text1.TextChanged
        If Len(text1.Text) = 4 Then
            text1.Text = text1.Text.ToUpper
            text2.Focus()
        End If
    End Sub

    Private Sub text2_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles text2.TextChanged
        If Len(text2.Text) = 4 Then
            text2.Text = text2.Text.ToUpper
            text3.Focus()
        End If
    End Sub

    Private Sub text3_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles text3.TextChanged
        If Len(text3.Text) = 4 Then
            text3.Text = text3.Text.ToUpper
            text4.Focus()
        End If
    End Sub

    Private Sub text4_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles text4.TextChanged
        If Len(text4.Text) = 4 Then
            text4.Text = text4.Text.ToUpper
            buttRegister.Focus()
        End If
    End Sub

    Private Function validInput() As Boolean
        m_sKey = text1.Text & text2.Text & text3.Text & text4.Text

        If Len(m_sKey) <> 16 Then
            showError("Incorrect product key code entered." & Chr(13) & "Please review key code and try again.")
            Return False
        End If

        Dim nSum As Short = Asc(Mid$(m_sKey, 2, 1)) + Asc(Mid$(m_sKey, 7, 1)) + _
            Asc(Mid$(m_sKey, 9, 1)) + Asc(Mid(m_sKey, 14, 1))
        If nSum <> 269 Then
            showError("Incorrect product key code entered." & Chr(13) & "Please review key code and try again.")
            Return False
        End If

        Return True
    End Function

    Private Sub buttRegister_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles buttRegister.Click
        If validInput() = False Then Return
        MsgBox("Thank you for purchasing Bank Statement 2.0, Enjoy!", MsgBoxStyle.OkOnly, "Registration Complete")
        m_bSuccess = True
        Me.Close()
    End Sub

End Class
