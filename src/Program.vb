''' <summary>
''' Entry point. Application.Run keeps the message loop going until the main generator window
''' closes.
''' </summary>
Module Program
    Sub Main()
        Application.Run(New UserPassMain())
    End Sub
End Module
