Imports System.IO
Imports System.Windows.Forms
Imports Microsoft.Win32
Imports BankStatement2._0
Imports BankStatement2._0.BSHelperModule
Imports Xunit

Public Class StartTests
    ''' <summary>
    ''' Reads a value under HKLM\SOFTWARE\Bank Statement, a key that Make always creates. GetValue
    ''' gives Nothing when the value is absent, which the tests use to show that no Key was stored.
    ''' </summary>
    Private Function regValue(ByVal name As String) As Object
        Dim regKey As RegistryKey = Registry.LocalMachine.OpenSubKey("SOFTWARE\Bank Statement")
        regValue = regKey.GetValue(name)
        regKey.Close()
    End Function

    <Fact>
    Public Sub NewInstallShowsThirtyDaysLeftAndStartsOnCancel()
        ' Called with no arguments, Make gives a trial installed and last opened today, with no
        ' Key in the registry.
        TestDb.Make()
        Dim strTitle As String = "", strLabel As String = ""
        ' Run starts the program and returns whether the main window ever showed with no dialog
        ' open. Here the trial dialog is read and cancelled, and then the main window is closed to
        ' end the run.
        Dim bShown As Boolean = TestDb.Run( _
            TestDb.OnForm(Of TrialForm)(Sub(f)
                                            strTitle = f.Text
                                            strLabel = f.LabelText
                                            TestDb.Click(f, "Cancel")
                                        End Sub), _
            TestDb.OnMain(Sub(f) f.Close()))

        Assert.True(bShown)
        Assert.Equal("Trial Status", strTitle)
        Assert.Equal("Your trial version will expire in 30 days.", strLabel)
        ' Starting inside the trial period leaves Expired at 0 and sets LastOpen to today.
        Assert.Equal(0, CInt(TestDb.Scalar("SELECT [Expired] FROM TrialVers345")))
        Assert.Equal(Today, CDate(TestDb.Scalar("SELECT [LastOpen] FROM TrialVers345")))
        Assert.False(G_bRegistered)
    End Sub

    <Theory>
    <InlineData(40, 1)>
    <InlineData(5, -3)>
    Public Sub ExpiredTrialIsMarkedAndCancelEndsTheStart(ByVal installedDaysAgo As Integer, ByVal lastOpenDaysAgo As Integer)
        ' 40 days after installing, or with the clock set back before the last start; a Key that
        ' can't be read counts as none.
        TestDb.Make(installedDaysAgo, lastOpenDaysAgo)
        ' The key is opened writable because SetValue needs it.
        Registry.LocalMachine.OpenSubKey("SOFTWARE\Bank Statement", True).SetValue("Key", "ZZZZ")
        Dim strTitle As String = "", strLabel As String = ""
        Dim bShown As Boolean = TestDb.Run( _
            TestDb.OnForm(Of TrialForm)(Sub(f)
                                            strTitle = f.Text
                                            strLabel = f.LabelText
                                            TestDb.Click(f, "Cancel")
                                        End Sub))

        ' There is no OnMain step, because cancelling the expired dialog must end the start
        ' without ever showing the main window. Run fails if any listed step is not reached.
        Assert.False(bShown)
        Assert.Equal("Expired Trial", strTitle)
        Assert.Equal("Your trial version has expired.", strLabel)
        ' The expired state is written back to the trial row.
        Assert.Equal(1, CInt(TestDb.Scalar("SELECT [Expired] FROM TrialVers345")))
    End Sub

    <Fact>
    Public Sub RegisterFormRefusesAKeyWithAWrongCheckSum()
        TestDb.Make()
        Dim bStillOpen As Boolean, bRegVisible As Boolean
        ' B + G + I + N = 288, not 269
        TestDb.Run( _
            TestDb.OnForm(Of TrialForm)(Sub(f) TestDb.Click(f, "OK")), _
            TestDb.OnForm(Of RegisterForm)(Sub(f)
                                               ' OK on the trial dialog opens RegisterForm. The
                                               ' four boxes are filled, Register is clicked and the
                                               ' "Error" box is answered, after which the form must
                                               ' still be open.
                                               TestDb.Find(f, "text1").Text = "ABCD"
                                               TestDb.Find(f, "text2").Text = "EFGH"
                                               TestDb.Find(f, "text3").Text = "IJKL"
                                               TestDb.Find(f, "text4").Text = "MNOP"
                                               TestDb.Click(f, "Register")
                                           End Sub), _
            TestDb.Answer("Error", "OK"), _
            TestDb.OnForm(Of RegisterForm)(Sub(f)
                                               bStillOpen = f.Visible
                                               TestDb.Click(f, "Close")
                                           End Sub), _
            TestDb.OnMain(Sub(f)
                              ' The Help > Register item must stay visible because registration
                              ' failed.
                              bRegVisible = TestDb.FindMenu(f, "Help", "Register").Visible
                              f.Close()
                          End Sub))

        Assert.True(bStillOpen)
        Assert.True(bRegVisible)
        Assert.False(G_bRegistered)
        ' Nothing may be written to the Key value.
        Assert.Null(regValue("Key"))
    End Sub

    <Fact>
    Public Sub QueriesWithRowsWithoutRowsAndWithBadSql()
        TestDb.Make()
        ' The lambdas run on the program's message loop during Run, so their results are kept in
        ' these locals and asserted only after Run returns.
        Dim bInserted As Boolean, bRows As Boolean, objBal As Object = Nothing
        Dim bNoRows As Boolean, bClosed As Boolean, bNothing As Boolean
        ' These start with non-default values, so the Null and False checks below show that the
        ' bad-SQL calls really ran.
        Dim objBad As Object = "not run", bBad As Boolean = True
        TestDb.Run( _
            TestDb.CancelTrial(), _
            TestDb.OnMain(Sub(f)
                              ' Parameters bind by position to the ? marks, in order.
                              bInserted = nonQuery("INSERT INTO ID ([UserName], [password], [TableID], [AcctName], [Child], [BeginBal]) VALUES (?, ?, ?, ?, ?, ?)", "Ann", "pw", 1, "Cash", 0, 12.5)
                              ' User names compare without regard to case.
                              Dim dtrReader As Odbc.OdbcDataReader = readQuery("SELECT [BeginBal] FROM ID WHERE [UserName] = ?", "ANN")
                              ' noReader is False when the reader has rows, so the first row is
                              ' then read for column 0.
                              bRows = Not noReader(dtrReader)
                              dtrReader.Read()
                              objBal = dtrReader(0)
                              dtrReader.Close()

                              dtrReader = readQuery("SELECT * FROM ID WHERE [UserName] = ?", "Bob")
                              bNoRows = noReader(dtrReader)
                              ' After reporting no rows, the reader is expected to be closed, and
                              ' Nothing also counts as having no rows.
                              bClosed = dtrReader.IsClosed
                              bNothing = noReader(Nothing)

                              ' Each bad statement shows one "Error" message box, and the two
                              ' Answer steps answer them. readQuery then gives Nothing and
                              ' nonQuery gives False.
                              objBad = readQuery("SELECT * FROM NoSuchTable")
                              bBad = nonQuery("UPDATE NoSuchTable SET [x] = 1")
                          End Sub), _
            TestDb.Answer("Error", "OK"), _
            TestDb.Answer("Error", "OK"), _
            TestDb.OnMain(Sub(f) f.Close()))

        Assert.True(bInserted)
        Assert.True(bRows)
        Assert.Equal(12.5, objBal)
        Assert.True(bNoRows)
        Assert.True(bClosed)
        Assert.True(bNothing)
        Assert.Null(objBad)
        Assert.False(bBad)
    End Sub

    <Fact>
    Public Sub HelpContentsHandsTheViewerTheHelpFileBesideTheProgram()
        TestDb.Make()
        ' touch plays the help viewer: it makes the file it is handed, where that folder exists
        Dim strHelp As String = Path.Combine(TestDb.ProgramFolder, "BnkStatmnt.chm")
        Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", "touch")
        Try
            TestDb.Run( _
                TestDb.CancelTrial(), _
                TestDb.OnMain(Sub(f) TestDb.FindMenu(f, "Help", "Contents").PerformClick()), _
                TestDb.OnMain(Sub(f)
                                  Dim dStart As Date = Now
                                  ' The viewer runs outside the program, so the file is polled
                                  ' every 100 ms for up to 5 seconds before the main window
                                  ' closes.
                                  Do Until File.Exists(strHelp) Or Now.Subtract(dStart).TotalSeconds > 5
                                      Threading.Thread.Sleep(100)
                                  Loop
                                  f.Close()
                              End Sub))

            Assert.True(File.Exists(strHelp))
        Finally
            ' Clears the variable and removes the created file whether or not the assertion
            ' passed. File.Delete does nothing when the file is absent.
            Environment.SetEnvironmentVariable("MONO_HELP_VIEWER", Nothing)
            File.Delete(strHelp)
        End Try
    End Sub

    <Fact>
    Public Sub BackupCopiesTheDatabaseAndStoresBUPath()
        TestDb.Make()
        ' Each run gets a fresh folder named with a 32-hex-digit GUID, so no earlier backup can
        ' match.
        Dim strDir As String = Path.Combine(Path.GetTempPath(), "bs-backup-" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(strDir)
        Try
            TestDb.Run( _
                TestDb.CancelTrial(), _
                TestDb.OnMain(Sub(f) TestDb.FindMenu(f, "File", "Backup Database").PerformClick()), _
                TestDb.OnForm(Of BackupForm)(Sub(f)
                                                 TestDb.Find(f, "textPath").Text = strDir
                                                 TestDb.Click(f, "Accept")
                                             End Sub), _
                TestDb.Answer("Successful", "OK"), _
                TestDb.OnMain(Sub(f) f.Close()))

            ' The copy must equal the program's database byte for byte.
            Assert.Equal(File.ReadAllBytes(Path.Combine(TestDb.ProgramFolder, "Bankstatement.mdb")), _
                         File.ReadAllBytes(Path.Combine(strDir, "Bankstatement.mdb")))
            Assert.Equal(strDir, regValue("BUPath"))
        Finally
            Directory.Delete(strDir, True)
            ' With False, DeleteValue does not throw when BUPath is missing.
            Registry.LocalMachine.OpenSubKey("SOFTWARE\Bank Statement", True).DeleteValue("BUPath", False)
        End Try
    End Sub
End Class
