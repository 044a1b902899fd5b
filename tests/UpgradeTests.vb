''' <summary>Tab "PDV su database attuale": upgrading a shop database and recording its point of sale.</summary>
Public Class UpgradeTests
    Inherits ProgramTest

    <Fact>
    Public Sub UpgradesTheDatabaseAndRecordsItsPointOfSale()
        Dim first = Guid.NewGuid()
        Dim second = Guid.NewGuid()
        Dim database = NewDatabase(first)
        Using form As New Form1()
            form.Show()
            Assert.Equal({NegozioFacile_2_Sede_Modifica_Termid.My.Resources.operazioneTerminata & ": " & NegozioFacile_2_Sede_Modifica_Termid.My.Resources.operazioneCorrettamenteEseguita}, Upgrade(form, database))
            Assert.Equal("15", Sql(database, "SELECT count(*) FROM sqlite_master AS t, pragma_table_info(t.name) AS c WHERE c.name = 'id_Pdv';"))
            ' id_DB is expected to hold the point in braces, as NewDatabase wrote it.
            Assert.Equal("1", Sql(database, "SELECT id_DB LIKE '{%}' FROM PuntoDiVendita;"))
            Assert.Equal(first.ToString(), form.TextEdit1.Text)
            ' The first line of the settings file holds the recorded point of sale.
            Assert.Equal(first.ToString(), IO.File.ReadLines(SettingsFile()).First())

            ' A second upgrade replaces the point that the first one recorded.
            Upgrade(form, NewDatabase(second))
            Assert.Equal(second.ToString(), IO.File.ReadLines(SettingsFile()).First())
        End Using
    End Sub

    <Fact>
    Public Sub AnAlreadyUpgradedDatabaseShowsTheFailingScript()
        Dim database = NewDatabase(Guid.NewGuid())
        Using form As New Form1()
            form.Show()
            Upgrade(form, database)
            ' With the settings file gone, the last assertion can show that the failing second
            ' upgrade writes none.
            IO.File.Delete(SettingsFile())
            Dim shown = Upgrade(form, database).Single()
            ' Running the ALTER scripts on an upgraded database fails, and the message is expected
            ' to end with the failing script's text.
            Assert.StartsWith("Errore execute Query Alter Table: ", shown)
            Assert.EndsWith(NegozioFacile_2_Sede_Modifica_Termid.My.Resources.s0003ALTERVar, shown)
            Assert.Null(SettingsFile())
        End Using
    End Sub

    <Fact>
    Public Sub TwoPointsOfSaleAreRefused()
        Using form As New Form1()
            form.Show()
            ' A database holding two points of sale is refused with an empty caption, and nothing
            ' is recorded.
            Assert.Equal({": " & NegozioFacile_2_Sede_Modifica_Termid.My.Resources.nessunPdvSpecificatoNelFile}, Upgrade(form, NewDatabase(Guid.NewGuid(), Guid.NewGuid())))
            Assert.Null(SettingsFile())
        End Using
    End Sub

    <Fact>
    Public Sub AMissingFileShowsTheError()
        Using form As New Form1()
            form.Show()
            ' The path names a new GUID file that does not exist, so opening it fails.
            Assert.StartsWith("Errore apertura database: ", Upgrade(form, IO.Path.Combine(IO.Path.GetTempPath(), Guid.NewGuid().ToString() & ".mdb")).Single())
            Assert.Null(SettingsFile())
        End Using
    End Sub
End Class
