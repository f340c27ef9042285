''' <summary>
''' Drives the program's windows in tests: shows the main window and answers the modal dialogs
''' (message boxes, the Save dialog) that a click opens.
''' </summary>
Friend Module Ui
    Function ShowMain() As UserPassMain
        Dim main As New UserPassMain()
        main.Show()
        Return main
    End Function

    ''' <summary>
    ''' Clicks the button, answers each modal dialog it opens with answer, and returns those dialogs.
    ''' An answer that fails closes its dialog, so the click returns and the failure is thrown.
    ''' </summary>
    Function ClickAnswering(ByVal button As Button, ByVal answer As Action(Of Form)) As List(Of Form)
        Dim dialogs As New List(Of Form)
        Dim failure As Exception = Nothing
        Using timer As New Timer With {.Interval = 50}
            AddHandler timer.Tick, Sub()
                                       For Each dialog As Form In Application.OpenForms
                                           If dialog.Modal AndAlso Not dialogs.Contains(dialog) Then
                                               dialogs.Add(dialog)
                                               dialog.BeginInvoke(New Action(Sub()
                                                                                 Try
                                                                                     answer(dialog)
                                                                                 Catch ex As Exception
                                                                                     failure = ex
                                                                                     dialog.Close()
                                                                                 End Try
                                                                             End Sub))
                                               Exit For
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            button.PerformClick()
        End Using
        If failure IsNot Nothing Then Throw failure
        Return dialogs
    End Function

    ''' <summary>The first control of type T under parent that matches.</summary>
    Function Find(Of T As Control)(ByVal parent As Control, ByVal match As Func(Of T, Boolean)) As T
        For Each child As Control In parent.Controls
            If TypeOf child Is T AndAlso match(DirectCast(child, T)) Then Return DirectCast(child, T)
        Next
        Return Nothing
    End Function

    Sub Press(ByVal dialog As Form, ByVal buttonText As String)
        Find(Of Button)(dialog, Function(b) b.Text = buttonText).PerformClick()
    End Sub

    ''' <summary>Answers the Save dialog with a path, noting the file name it offered, and any message box with OK.</summary>
    Function SaveAsThenOk(ByVal path As String, ByVal offered As List(Of String)) As Action(Of Form)
        Return Sub(dialog)
                   If dialog.Text <> "Save As" Then
                       Press(dialog, "OK")
                       Return
                   End If
                   Dim name = Find(Of ComboBox)(dialog, Function(c) c.Text.EndsWith(".csv") AndAlso Not c.Text.Contains("*"))
                   offered.Add(name.Text)
                   name.Text = path
                   Press(dialog, "Save")
               End Sub
    End Function

    ''' <summary>The text of a message box; Mono keeps it in a private field of its form.</summary>
    Function MessageText(ByVal box As Form) As String
        Return CStr(box.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(box))
    End Function
End Module
