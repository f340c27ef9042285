Public Class UserPassMain
    Dim strUserBase As String = ""
    Dim iPasswordLength As Integer = 0
    Dim strpassPhrase As String = ""
    Dim iUsernameCount As Integer = 1
    Dim strFilename As String = ""
    Dim strExtension As String = ".csv"
    Dim bOnepassword As Boolean = False

    Private Sub btnAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAbout.Click
        AboutBox.Show()
    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()
    End Sub

    'Get user's documents folder for file save dialog box
    Public Function GetDocumentsFolder() As String
        ' Returns the user's Documents folder, which the save dialog opens in.
        Return Environment.GetFolderPath(Environment.SpecialFolder.Personal)
    End Function

    'Generate user names and passwords
    Private Sub btnGenerate_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnGenerate.Click
        'Declare variables
        'Counter to use to generate next user number
        Dim iLoopCounter As Integer = 1
        'Documents folder the save dialog opens in
        Dim strDocumentsFolder As String
        'Temporary username
        Dim strUserName As String = ""
        Dim strPassHash As String = ""
        Dim strCombine As String = ""
        Dim bError As Boolean = False

        strDocumentsFolder = GetDocumentsFolder()
        strUserName = ""
        bError = False

        'Determine if there is either a username base or a password entered
        Try

            ' The control limits keep these values at 1 to 250 names and 8 to 12 characters.
            iUsernameCount = CInt(nudUsernameCount.Value)
            iPasswordLength = CInt(nudPasswordLength.Value)
            strpassPhrase = tbPasswordKey.Text
            strUserBase = tbUsernameBase.Text

            ' Only empty inputs are rejected. The base is checked first, so if both are empty only
            ' the base message shows.
            If (strUserBase = "" Or strpassPhrase = "") Then
                If (strUserBase = "") Then
                    MessageBox.Show(My.Resources.UserNameError, My.Resources.UserNameErrorHdr)
                    bError = True
                    tbUsernameBase.Focus()
                ElseIf (strpassPhrase = "") Then
                    MessageBox.Show(My.Resources.PassPhraseError, My.Resources.PassPhraseErrorHdr)
                    bError = True
                    tbPasswordKey.Focus()
                End If
            End If

            If (Not bError) Then
                If (Not bOnepassword) Then
                    'Determine to create 1 username/password or >1 usernames and passwords
                    If (iUsernameCount = 1) Then
                        'Concatenate username and  number 1 in case only 1 username is generated
                        strUserName = (strUserBase & iUsernameCount.ToString)
                        ' As in the file and in Create 1 Password, the seed is the numbered name
                        ' followed by the count. Base "abcd" gives the seed "abcd11".
                        strPassHash = Crypto.Encrypt(strUserName & iUsernameCount.ToString, strpassPhrase)
                        'Get number of characters determined by user input
                        strPassHash = Strings.Left(strPassHash, iPasswordLength)
                        'Write generated username and password to screen
                        tb1User.Text = strUserName
                        tb1Pass.Text = strPassHash
                    Else
                        'Determine whether to save a text file
                        SaveFileDialog1.AddExtension = True
                        SaveFileDialog1.InitialDirectory = strDocumentsFolder
                        SaveFileDialog1.Filter = "CSV Files (*.csv)|*.csv"
                        SaveFileDialog1.FilterIndex = 1
                        strFilename = (strUserBase & strExtension)
                        SaveFileDialog1.FileName = strFilename
                        ' Cancelling the dialog writes nothing and shows no message.
                        If SaveFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
                            strFilename = SaveFileDialog1.FileName
                            ' StreamWriter replaces an existing file of the same name.
                            Using objWriter As New System.IO.StreamWriter(strFilename)
                                'Else create > 1 username and password
                                'Write username and password combinations to text file
                                For iLoopCounter = 1 To iUsernameCount
                                    strUserName = (strUserBase & iLoopCounter.ToString)
                                    ' The seed is the numbered name followed by the total count,
                                    ' not the loop number, so changing the count changes every
                                    ' password in the file. For base "abcd" and count 3, the name
                                    ' "abcd2" is seeded with "abcd23".
                                    strPassHash = Crypto.Encrypt(strUserName & iUsernameCount.ToString, strpassPhrase)
                                    strPassHash = Strings.Left(strPassHash, iPasswordLength)
                                    ' Each row is name,password, with no header line and no
                                    ' quoting.
                                    strCombine = (strUserName & "," & strPassHash)
                                    objWriter.WriteLine(strCombine)
                                Next
                                objWriter.Close()
                            End Using
                            MessageBox.Show(My.Resources.FileWritten & strFilename, My.Resources.FileWrittenHdr)
                        End If
                    End If
                Else
                    'If Only comfirm password is selected
                    strUserName = strUserBase
                    ' The seed is the typed name followed by the count box's value, which is still
                    ' read while the box is disabled. Entering "abcd1" with a count of 1 gives the
                    ' seed "abcd11".
                    strPassHash = Crypto.Encrypt(strUserBase & iUsernameCount.ToString, strpassPhrase)
                    'Get number of characters determined by user input
                    strPassHash = Strings.Left(strPassHash, iPasswordLength)
                    'Write generated username and password to screen
                    tb1User.Text = strUserName
                    tb1Pass.Text = strPassHash
                End If
            End If
        Catch ex As Exception
            ' Any exception in this block, not only a file error, shows this same message.
            MessageBox.Show(My.Resources.FileOpenErrorMsg, _
                                        My.Resources.HdrFileOpenError, MessageBoxButtons.OK, MessageBoxIcon.Exclamation)
        End Try
    End Sub

    Private Sub btnHelp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnHelp.Click
        Help.Show()
    End Sub

    ''' <summary>
    ''' Switches between recreating one password and generating numbered names.
    ''' </summary>
    Private Sub cbPasswordOnly_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cbPasswordOnly.CheckedChanged
        If cbPasswordOnly.Checked Then
            lblUsername.Text = "Enter Username"
            nudUsernameCount.Enabled = False
            bOnepassword = True
        Else
            lblUsername.Text = "Username Base"
            nudUsernameCount.Enabled = True
            bOnepassword = False
        End If
    End Sub
End Class
