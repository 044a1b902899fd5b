' The program's windows share one message loop: one test at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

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

    ''' <summary>Presses the upgrade button on the database; returns the messages shown.</summary>
    Protected Shared Function Upgrade(form As Form1, database As String) As List(Of String)
        form.ButtonEdit1.Text = database
        Return Messages(Sub() form.SimpleButton2.PerformClick())
    End Function

    ''' <summary>A new database made from stubs/schema.sql, holding these points of sale.</summary>
    Protected Shared Function NewDatabase(ParamArray points As Guid()) As String
        Dim file = IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".mdb")
        Sql(file, IO.File.ReadAllText("schema.sql"))
        For Each point In points
            Sql(file, $"INSERT INTO PuntoDiVendita VALUES ('{{{point}}}', 'PDV {point}', '2026-01-10');")
        Next
        Return file
    End Function

    ''' <summary>Runs the statements on the database with the sqlite3 command; returns what it prints.</summary>
    Protected Shared Function Sql(file As String, statements As String) As String
        Dim start As New ProcessStartInfo("sqlite3", """" & file & """") With {.RedirectStandardInput = True, .RedirectStandardOutput = True, .UseShellExecute = False}
        Using sqlite = Process.Start(start)
            sqlite.StandardInput.Write(statements)
            sqlite.StandardInput.Close()
            Dim printed = sqlite.StandardOutput.ReadToEnd().Trim()
            sqlite.WaitForExit()
            Return printed
        End Using
    End Function

    ''' <summary>The settings file, or Nothing while none is written.</summary>
    Protected Shared Function SettingsFile() As String
        Dim folder = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "NegozioFacile")
        If Not IO.Directory.Exists(folder) Then Return Nothing
        Return IO.Directory.GetFiles(folder, appCfg.identificativo & ".ini", IO.SearchOption.AllDirectories).SingleOrDefault()
    End Function
End Class
