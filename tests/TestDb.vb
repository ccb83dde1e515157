Imports System.Data.Odbc
Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports BankStatement2._0
Imports Xunit

' One database file and one registry key serve every test: tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' A test's database and registry key, and a run of the program whose dialogs the test answers.
''' Make() gives a fresh Bankstatement.mdb from the shipped Schema.sql beside the program's
''' assembly, where the program looks for it. Run(steps) starts MainForm as Main does; each step
''' waits for a visible form and acts on it, in order, while the program's dialogs are open.
''' </summary>
Public Module TestDb
    Public ReadOnly Property ProgramFolder() As String
        Get
            Return Path.GetDirectoryName(GetType(MainForm).Assembly.Location)
        End Get
    End Property

    ''' <summary>
    ''' A new database with the trial row (installed and last opened so many days ago), and the
    ''' program's registry key without Key and BUPath and with the welcome dialog off.
    ''' </summary>
    Public Sub Make(Optional ByVal installedDaysAgo As Integer = 0, Optional ByVal lastOpenDaysAgo As Integer = 0)
        G_sInstalledPath = ProgramFolder
        G_bRegistered = False
        File.Delete(Path.Combine(ProgramFolder, "Bankstatement.mdb"))
        ' The runner may run a shadow copy of the program; Schema.sql stays in the build folder.
        Dim strBuilt As String = Path.GetDirectoryName(New Uri(GetType(MainForm).Assembly.CodeBase).LocalPath)
        For Each strSQL As String In File.ReadAllText(Path.Combine(strBuilt, "Schema.sql")).Split(";"c)
            If strSQL.Trim <> "" Then Execute(strSQL)
        Next
        Execute("INSERT INTO TrialVers345 VALUES (0, ?, ?)", _
                Today.AddDays(-installedDaysAgo).ToShortDateString, Today.AddDays(-lastOpenDaysAgo).ToShortDateString)

        Dim regKey As RegistryKey = Registry.LocalMachine.CreateSubKey("SOFTWARE\Bank Statement")
        regKey.DeleteValue("Key", False)
        regKey.DeleteValue("BUPath", False)
        regKey.SetValue("ShowStartup", 0)
        regKey.Close()
    End Sub

    Public Sub Execute(ByVal sql As String, ByVal ParamArray values() As Object)
        Using conn As OdbcConnection = openConnection(), cmd As New OdbcCommand(sql, conn)
            For Each value As Object In values
                cmd.Parameters.AddWithValue("", value)
            Next
            cmd.ExecuteNonQuery()
        End Using
    End Sub

    ''' <summary>The first column of the first row, or Nothing.</summary>
    Public Function Scalar(ByVal sql As String, ByVal ParamArray values() As Object) As Object
        Using conn As OdbcConnection = openConnection(), cmd As New OdbcCommand(sql, conn)
            For Each value As Object In values
                cmd.Parameters.AddWithValue("", value)
            Next
            Return cmd.ExecuteScalar()
        End Using
    End Function

    ''' <summary>A step: waits for a visible form that fits and runs act on it.</summary>
    Public Class FormStep
        Public ReadOnly Name As String
        Friend ReadOnly Fits As Func(Of Form, Boolean)
        Friend ReadOnly Act As Action(Of Form)
        Friend ReadOnly Once As Boolean
        Friend Sub New(ByVal name As String, ByVal fits As Func(Of Form, Boolean), ByVal act As Action(Of Form), ByVal once As Boolean)
            Me.Name = name : Me.Fits = fits : Me.Act = act : Me.Once = once
        End Sub
    End Class

    Public Function OnForm(Of T As Form)(ByVal act As Action(Of T)) As FormStep
        Return New FormStep(GetType(T).Name, Function(f) TypeOf f Is T AndAlso Not TypeOf f Is MainForm, Sub(f) act(CType(f, T)), False)
    End Function

    ''' <summary>The main window, once it shows with no dialog open (its Load has ended).</summary>
    Public Function OnMain(ByVal act As Action(Of MainForm)) As FormStep
        Return New FormStep("MainForm", Function(f) TypeOf f Is MainForm AndAlso s_run.MainShown, Sub(f) act(CType(f, MainForm)), False)
    End Function

    ''' <summary>A message box (or any form) with this title: clicks the button.</summary>
    Public Function Answer(ByVal title As String, ByVal button As String) As FormStep
        Return New FormStep("'" & title & "' " & button, Function(f) f.Text = title, Sub(f) Click(f, button), True)
    End Function

    ''' <summary>The trial dialog's Cancel: the program starts inside the trial period.</summary>
    Public Function CancelTrial() As FormStep
        Return OnForm(Of TrialForm)(Sub(f) Click(f, "Cancel"))
    End Function

    ''' <summary>Clicks the button whose text (without "&amp;") is text.</summary>
    Public Sub Click(ByVal parent As Control, ByVal text As String)
        Dim butt As Button = findButton(parent, text)
        If butt Is Nothing Then Throw New ArgumentException("No button " & text & " on " & parent.Text)
        butt.PerformClick()
    End Sub

    Private Function findButton(ByVal parent As Control, ByVal text As String) As Button
        For Each ctl As Control In parent.Controls
            If TypeOf ctl Is Button AndAlso ctl.Text.Replace("&", "") = text Then Return ctl
            Dim butt As Button = findButton(ctl, text)
            If Not butt Is Nothing Then Return butt
        Next
        Return Nothing
    End Function

    ''' <summary>The control named name anywhere on the form.</summary>
    Public Function Find(ByVal parent As Control, ByVal name As String) As Control
        Return parent.Controls.Find(name, True)(0)
    End Function

    ''' <summary>The menu item reached by the texts (without "&amp;" and " ..."), e.g. "File", "Open".</summary>
    Public Function FindMenu(ByVal f As Form, ByVal ParamArray path() As String) As MenuItem
        Dim items As Menu.MenuItemCollection = f.Menu.MenuItems
        Dim found As MenuItem = Nothing
        For Each strText As String In path
            found = Nothing
            For Each item As MenuItem In items
                If item.Text.Replace("&", "").Replace(" ...", "").Trim = strText Then found = item : Exit For
            Next
            If found Is Nothing Then Throw New ArgumentException("No menu item " & strText)
            items = found.MenuItems
        Next
        Return found
    End Function

    Private s_run As RunState

    ''' <summary>
    ''' Starts the program as Main does and answers its forms with the steps, in order. Gives
    ''' whether the main window was shown. Fails when a step is not reached within 30 seconds,
    ''' when a step fails or when the program throws.
    ''' </summary>
    Public Function Run(ByVal ParamArray steps() As FormStep) As Boolean
        Return RunWith(AddressOf MainForm.Main, steps)
    End Function

    ''' <summary>Runs code (which opens dialogs) and answers its forms with the steps.</summary>
    Public Function RunWith(ByVal code As Action, ByVal ParamArray steps() As FormStep) As Boolean
        s_run = New RunState(steps)
        Dim tmr As New Timer
        tmr.Interval = 50
        AddHandler tmr.Tick, AddressOf s_run.Tick
        AddHandler Application.ThreadException, AddressOf s_run.Failed
        tmr.Start()
        Try
            code()
        Finally
            tmr.Stop()
            tmr.Dispose()
            RemoveHandler Application.ThreadException, AddressOf s_run.Failed
        End Try
        If Not s_run.Failure Is Nothing Then Throw New Exception("The run failed at step " & s_run.Index, s_run.Failure)
        If s_run.Index < steps.Length Then Throw New Exception("Step not reached: " & steps(s_run.Index).Name)
        Return s_run.MainShown
    End Function

    Private Class RunState
        Public Index As Integer
        Public MainShown As Boolean
        Public Failure As Exception
        Private m_steps() As FormStep
        Private m_forms() As Form
        Private m_started() As Boolean
        Private m_done() As Boolean
        Private m_closing As Form
        Private m_begin As Date = Now

        Public Sub New(ByVal steps() As FormStep)
            m_steps = steps
            ReDim m_forms(steps.Length), m_started(steps.Length), m_done(steps.Length)
        End Sub

        Public Sub Failed(ByVal sender As Object, ByVal e As System.Threading.ThreadExceptionEventArgs)
            If Failure Is Nothing Then Failure = e.Exception
        End Sub

        Public Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
            ' An exception leaving a tick would stop the timer for good under Mono.
            Try
                advance()
            Catch eXc As Exception
                If Failure Is Nothing Then Failure = eXc
            End Try
        End Sub

        Private Sub advance()
            Dim forms(Application.OpenForms.Count - 1) As Form
            For i As Integer = 0 To forms.Length - 1
                forms(i) = Application.OpenForms(i)
            Next
            ' The main window is up once it shows with no dialog open: its Load has ended.
            Dim bDialog As Boolean = False
            For Each f As Form In forms
                If f.Visible AndAlso f.Modal Then bDialog = True
            Next
            For Each f As Form In forms
                If TypeOf f Is MainForm AndAlso f.Visible AndAlso Not f.IsDisposed AndAlso Not bDialog Then MainShown = True
            Next

            If Failure Is Nothing AndAlso Now.Subtract(m_begin).TotalSeconds > 30 Then
                Failure = New TimeoutException("Timed out waiting for " & IIf(Index < m_steps.Length, m_steps(Math.Min(Index, m_steps.Length - 1)).Name, "the end"))
            End If
            If Not Failure Is Nothing Then
                ' Closes what is open, newest first, until the program ends. A window's Close
                ' runs from the message loop, as it may ask a question that a later tick answers.
                For i As Integer = forms.Length - 1 To 0 Step -1
                    Dim f As Form = forms(i)
                    If f.Visible AndAlso Not f Is m_closing Then
                        If f.Modal Then
                            f.Close()
                        Else
                            m_closing = f
                            f.BeginInvoke(New MethodInvoker(Sub()
                                                                 f.Close()
                                                                 m_closing = Nothing
                                                             End Sub))
                        End If
                        Exit Sub
                    End If
                Next
                Exit Sub
            End If
            If Index >= m_steps.Length Then Exit Sub

            For i As Integer = forms.Length - 1 To 0 Step -1
                If forms(i).Visible AndAlso m_steps(Index).Fits(forms(i)) AndAlso isFree(forms(i), m_steps(Index).Once) Then
                    dispatch(forms(i))
                    Exit Sub
                End If
            Next
        End Sub

        ' A form may take the next step once every earlier step has begun and, when it acted
        ' on the same form, ended. A message box is answered only once.
        Private Function isFree(ByVal f As Form, ByVal bOnce As Boolean) As Boolean
            For j As Integer = 0 To Index - 1
                If Not m_started(j) Then Return False
                If m_forms(j) Is f AndAlso (bOnce OrElse Not m_done(j)) Then Return False
            Next
            Return True
        End Function

        Private Sub dispatch(ByVal f As Form)
            Dim n As Integer = Index
            m_forms(n) = f
            Index += 1
            ' Run from the message loop, not from the tick, so dialogs it opens are answered too.
            f.BeginInvoke(New MethodInvoker(Sub()
                                                 m_started(n) = True
                                                 Try
                                                     m_steps(n).Act(f)
                                                 Catch eXc As Exception
                                                     If Failure Is Nothing Then Failure = eXc
                                                 End Try
                                                 m_done(n) = True
                                             End Sub))
        End Sub
    End Class
End Module
