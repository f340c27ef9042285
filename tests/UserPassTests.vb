''' <summary>
''' xUnit tests that drive the generator's windows through their controls, checking input
''' validation, on-screen and CSV output, and the Help and About windows. Each test opens its own
''' main window with ShowMain, or with Program.Main for start-up, then sets inputs with Fill and
''' clicks buttons. Modal dialogs opened by a click are answered through ClickAnswering, so the
''' click can return. Expected passwords are recomputed with Crypto.Encrypt on the user name
''' followed by the count field, then cut to the chosen length with Left.
''' </summary>
Public Class UserPassTests
    ''' <summary>
    ''' Presses OK on any dialog. If there is no OK button, Find returns Nothing and the click
    ''' throws, which ClickAnswering rethrows after closing the dialog.
    ''' </summary>
    Private ReadOnly okay As Action(Of Form) = Sub(dialog) Press(dialog, "OK")

    ''' <summary>
    ''' Setting a NumericUpDown Value outside its Minimum to Maximum range throws, so length and
    ''' count must fit the form's limits.
    ''' </summary>
    Private Shared Sub Fill(ByVal main As UserPassMain, ByVal base As String, ByVal key As String, ByVal length As Integer, ByVal count As Integer)
        main.tbUsernameBase.Text = base
        main.tbPasswordKey.Text = key
        main.nudPasswordLength.Value = length
        main.nudUsernameCount.Value = count
    End Sub

    <Fact>
    Public Sub StartOpensTheMainWindow()
        Dim seen As UserPassMain = Nothing
        ' The timer only ticks once Program.Main has entered Application.Run. It stops itself so
        ' the checks run once, and closing the window ends Run so Main returns.
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       timer.Stop()
                                       seen = Application.OpenForms.OfType(Of UserPassMain)().Single()
                                       Assert.True(seen.Visible)
                                       Assert.Equal("Username/Password Generator", seen.Text)
                                       Assert.NotNull(seen.Icon)
                                       Assert.False(seen.cbPasswordOnly.Checked)
                                       Assert.Equal(8D, seen.nudPasswordLength.Value)
                                       Assert.Equal(1D, seen.nudUsernameCount.Value)
                                       seen.Close()
                                   End Sub
            timer.Start()
            Program.Main()
        End Using
        ' Fails if the tick never ran, which would otherwise let the test pass without checking
        ' anything.
        Assert.NotNull(seen)
    End Sub

    <Fact>
    Public Sub CloseButtonClosesTheWindow()
        Dim main = ShowMain()
        ' Closing a form shown modelessly disposes it, so IsDisposed proves the window really
        ' closed.
        main.btnOK.PerformClick()
        Assert.True(main.IsDisposed)
    End Sub

    <Fact>
    Public Sub EmptyInputsShowTheirMessageAndGenerateNothing()
        Using main = ShowMain()
            ' An empty base name with a phrase shows the user name error, returns focus to the
            ' base name box and writes no password.
            Fill(main, "", "secret", 8, 1)
            Dim boxes = ClickAnswering(main.btnGenerate, okay)
            Assert.Equal({My.Resources.UserNameErrorHdr}, boxes.Select(Function(b) b.Text))
            Assert.Equal(My.Resources.UserNameError, MessageText(boxes(0)))
            Assert.Same(main.tbUsernameBase, main.ActiveControl)
            Assert.Equal("", main.tb1Pass.Text)

            Fill(main, "abcd", "", 8, 1)
            boxes = ClickAnswering(main.btnGenerate, okay)
            Assert.Equal({My.Resources.PassPhraseErrorHdr}, boxes.Select(Function(b) b.Text))
            Assert.Same(main.tbPasswordKey, main.ActiveControl)

            ' With both inputs empty, only the user name error appears, so validation stops at the
            ' first failing input.
            Fill(main, "", "", 8, 1)
            boxes = ClickAnswering(main.btnGenerate, okay)
            Assert.Equal({My.Resources.UserNameErrorHdr}, boxes.Select(Function(b) b.Text))
            Assert.Equal("", main.tb1Pass.Text)
        End Using
    End Sub

    <Fact>
    Public Sub UnwritableFileShowsTheFileErrorAndTheProgramGoesOn()
        Using main = ShowMain()
            ' A count above 1 goes to the Save dialog. Linux refuses new files under /proc, so the
            ' write fails and the file error box follows.
            Fill(main, "abcd", "secret", 8, 3)
            Dim boxes = ClickAnswering(main.btnGenerate, SaveAsThenOk("/proc/abcd.csv", New List(Of String)))
            Assert.Equal({"Save As", My.Resources.HdrFileOpenError}, boxes.Select(Function(b) b.Text))
            Assert.Equal(My.Resources.FileOpenErrorMsg, MessageText(boxes(1)))
            Assert.True(main.Visible)
        End Using
    End Sub

    <Fact>
    Public Sub OneNameShowsItsPasswordOnScreen()
        Using main = ShowMain()
            ' A count of 1 shows the result on screen: the name abcd1 and the first 10 characters
            ' of Encrypt of abcd1 followed by count 1, that is abcd11.
            Fill(main, "abcd", "secret", 10, 1)
            main.btnGenerate.PerformClick()
            Assert.Equal("abcd1", main.tb1User.Text)
            Assert.Equal(Left(Crypto.Encrypt("abcd11", "secret"), 10), main.tb1Pass.Text)
            Assert.Equal(10, main.tb1Pass.Text.Length)

            Dim shown = main.tb1Pass.Text
            ' Password-only mode with the typed name abcd1 and the same count must reproduce the
            ' password already shown.
            main.cbPasswordOnly.Checked = True
            main.tbUsernameBase.Text = "abcd1"
            main.btnGenerate.PerformClick()
            Assert.Equal(shown, main.tb1Pass.Text)
        End Using
    End Sub

    <Fact>
    Public Sub ManyNamesAreSavedToTheChosenCsvFile()
        ' A random temp folder keeps runs apart, and the Finally block removes it with its
        ' contents.
        Dim folder = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        Dim file = IO.Path.Combine(folder, "users.csv")
        Try
            Using main = ShowMain()
                Fill(main, "abcd", "secret", 9, 3)
                Dim offered As New List(Of String)
                Dim boxes = ClickAnswering(main.btnGenerate, SaveAsThenOk(file, offered))
                ' The dialog offers the base name plus .csv as the file name.
                Assert.Equal({"abcd.csv"}, offered)
                Assert.Equal(Environment.GetFolderPath(Environment.SpecialFolder.Personal), main.SaveFileDialog1.InitialDirectory)
                ' Each line is name,password. The seed is the name followed by the count, so with
                ' count 3 the seeds are abcd13, abcd23 and abcd33.
                Assert.Equal({"abcd1," & Left(Crypto.Encrypt("abcd13", "secret"), 9),
                              "abcd2," & Left(Crypto.Encrypt("abcd23", "secret"), 9),
                              "abcd3," & Left(Crypto.Encrypt("abcd33", "secret"), 9)}, IO.File.ReadAllLines(file))
                Assert.Equal({"Save As", My.Resources.FileWrittenHdr}, boxes.Select(Function(b) b.Text))
                Assert.Equal(My.Resources.FileWritten & file, MessageText(boxes(1)))

                IO.File.Delete(file)
                ' Cancelling the Save dialog writes no file and shows no further message box.
                boxes = ClickAnswering(main.btnGenerate, Sub(d) Press(d, "Cancel"))
                Assert.Equal({"Save As"}, boxes.Select(Function(b) b.Text))
                Assert.False(IO.File.Exists(file))
            End Using
        Finally
            IO.Directory.Delete(folder, True)
        End Try
    End Sub

    <Fact>
    Public Sub CreateOnePasswordRecreatesThePasswordOfATypedName()
        Using main = ShowMain()
            ' Password-only mode relabels the name box and disables the count, whose value of 1
            ' still enters the seed.
            main.cbPasswordOnly.Checked = True
            Assert.Equal("Enter Username", main.lblUsername.Text)
            Assert.False(main.nudUsernameCount.Enabled)
            Fill(main, "abcd1", "secret", 12, 1)
            main.btnGenerate.PerformClick()
            Assert.Equal("abcd1", main.tb1User.Text)
            Assert.Equal(Left(Crypto.Encrypt("abcd11", "secret"), 12), main.tb1Pass.Text)

            main.cbPasswordOnly.Checked = False
            Assert.Equal("Username Base", main.lblUsername.Text)
            Assert.True(main.nudUsernameCount.Enabled)
        End Using
    End Sub

    <Fact>
    Public Sub EncryptIsRepeatableAndDependsOnSeedAndPhrase()
        Dim result = Crypto.Encrypt("a1", "secret")
        Assert.Equal(result, Crypto.Encrypt("a1", "secret"))
        Assert.NotEqual(result, Crypto.Encrypt("a1", "secreT"))
        Assert.NotEqual(result, Crypto.Encrypt("a2", "secret"))
        ' A 2-byte seed gives one 16-byte AES block, which is 24 Base64 characters or 22 without
        ' padding, enough for the 12-character password used above.
        Assert.True(result.TrimEnd("="c).Length >= 12)
    End Sub

    <Fact>
    Public Sub HelpButtonOpensHelpAgainAfterOk()
        Using main = ShowMain()
            ' A second round checks that a fresh window opens after OK has closed the first.
            For round = 1 To 2
                main.btnHelp.PerformClick()
                Dim window = Application.OpenForms.OfType(Of Help)().Single()
                Assert.True(window.Visible)
                Assert.Contains("Create 1 Password", window.tbHelp.Text)
                window.btnOK.PerformClick()
                Assert.Empty(Application.OpenForms.OfType(Of Help)())
            Next
        End Using
    End Sub

    <Fact>
    Public Sub AboutButtonOpensAboutAgainAfterOk()
        Using main = ShowMain()
            For round = 1 To 2
                main.btnAbout.PerformClick()
                Dim box = Application.OpenForms.OfType(Of AboutBox)().Single()
                Assert.True(box.Visible)
                Assert.Equal("Username/Password Generator", box.lblTitle.Text)
                Assert.Equal("Version 1.0.0.0", box.lblVersion.Text)
                box.btnOK.PerformClick()
                Assert.Empty(Application.OpenForms.OfType(Of AboutBox)())
            Next
        End Using
    End Sub
End Class
