''' <summary>
''' Answers the message boxes that the code under test shows, the way a user closes them, so a run
''' never waits on one.
''' </summary>
Module Dialogs

    ''' <summary>Runs the action, closing each message box it shows, and returns their captions.</summary>
    Public Function Captions(action As Action) As List(Of String)
        Dim shown As New List(Of String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each box As Form In Application.OpenForms.Cast(Of Form).Where(Function(f) f.Modal).ToList()
                                       shown.Add(box.Text)
                                       box.Close()
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
            timer.Dispose()
        End Try
        Return shown
    End Function

End Module
