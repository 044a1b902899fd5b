''' <summary>
''' Each test starts as a new user: no settings file and no local database. The test command points
''' HOME at a new folder, so these are never the user's own.
''' </summary>
Public MustInherit Class ProgramTest
    Protected Sub New()
        For Each folder In {Environment.SpecialFolder.ApplicationData, Environment.SpecialFolder.Personal}
            Dim own = IO.Path.Combine(Environment.GetFolderPath(folder), "NegozioFacile")
            If IO.Directory.Exists(own) Then IO.Directory.Delete(own, True)
        Next
    End Sub
End Class
