''' <summary>Answers the modal windows that the program opens while a test runs one of its jobs.</summary>
Friend Module Dialogs
    ''' <summary>
    ''' Runs job; every modal window that it opens is passed to answer, which must close it.
    ''' </summary>
    Friend Sub Answering(answer As Action(Of Form), job As Action)
        Using timer As New Timer() With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       For Each modal In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.Modal).ToList()
                                           answer(modal)
                                       Next
                                   End Sub
            timer.Start()
            job()
        End Using
    End Sub

    ''' <summary>Runs job, closing each message box it shows; returns them as "caption: text".</summary>
    Friend Function Messages(job As Action) As List(Of String)
        Dim shown As New List(Of String)
        Answering(Sub(box)
                      shown.Add(box.Text & ": " & Field(box, "msgbox_text").ToString())
                      box.Close()
                  End Sub, job)
        Return shown
    End Function

    ''' <summary>A private field of a Mono dialog form, the only place that holds what it shows.</summary>
    Friend Function Field(dialog As Form, name As String) As Object
        Return dialog.GetType().GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(dialog)
    End Function
End Module
