Namespace My.Resources

    '''<summary>
    '''  The program's string resources, read from Resources.resx.
    '''</summary>
    <Global.Microsoft.VisualBasic.HideModuleName()> _
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager() As Global.System.Resources.ResourceManager
            Get
                If Object.ReferenceEquals(resourceMan, Nothing) Then
                    resourceMan = New Global.System.Resources.ResourceManager("UserPass.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property UserNameError() As String
            Get
                Return ResourceManager.GetString("UserNameError")
            End Get
        End Property

        Friend ReadOnly Property UserNameErrorHdr() As String
            Get
                Return ResourceManager.GetString("UserNameErrorHdr")
            End Get
        End Property

        Friend ReadOnly Property PassPhraseError() As String
            Get
                Return ResourceManager.GetString("PassPhraseError")
            End Get
        End Property

        Friend ReadOnly Property PassPhraseErrorHdr() As String
            Get
                Return ResourceManager.GetString("PassPhraseErrorHdr")
            End Get
        End Property

        Friend ReadOnly Property FileWritten() As String
            Get
                Return ResourceManager.GetString("FileWritten")
            End Get
        End Property

        Friend ReadOnly Property FileWrittenHdr() As String
            Get
                Return ResourceManager.GetString("FileWrittenHdr")
            End Get
        End Property

        Friend ReadOnly Property FileOpenErrorMsg() As String
            Get
                Return ResourceManager.GetString("FileOpenErrorMsg")
            End Get
        End Property

        Friend ReadOnly Property HdrFileOpenError() As String
            Get
                Return ResourceManager.GetString("HdrFileOpenError")
            End Get
        End Property
    End Module
End Namespace
