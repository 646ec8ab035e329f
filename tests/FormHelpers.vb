''' <summary>
''' Drives the program's windows inside a test: forms run on the test's thread, and the modal
''' windows that a click opens (message boxes, the save dialog) are answered by a timer.
''' </summary>
Friend Module FormHelpers

    ''' <summary>
    ''' Runs action; each modal window it opens is handed to answer, which must close it.
    ''' </summary>
    Sub WithModal(ByVal action As Action, ByVal answer As Action(Of Form))
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick, Sub()
                                   For Each f As Form In Application.OpenForms.Cast(Of Form)().Where(Function(x) x.Modal).ToList()
                                       answer(f)
                                   Next
                               End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Dispose()
        End Try
    End Sub

    ''' <summary>
    ''' Runs action, closing each message box that it shows; returns their texts.
    ''' </summary>
    Function Messages(ByVal action As Action) As List(Of String)
        Dim texts As New List(Of String)
        WithModal(action, Sub(f)
                              texts.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                              f.Close()
                          End Sub)
        Return texts
    End Function

    Function OpenForm(Of T As Form)() As T
        Application.DoEvents()
        Return Application.OpenForms.OfType(Of T)().Single()
    End Function

    Sub CloseAll()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Application.DoEvents()
    End Sub
End Module
