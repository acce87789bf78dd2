''' <summary>
''' Starts the program on the trial window; a second copy ends as soon as it starts.
''' </summary>
Module Startup

    Public Sub Main()
        Dim frm As New demo
        frm.CheckForExistingInstance()
        Application.Run(frm)
    End Sub

End Module
