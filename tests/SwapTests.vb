''' <summary>Tab "modifica ID DB": swapping the settings of the current and the chosen point of sale.</summary>
Public Class SwapTests
    Inherits ProgramTest
    ''' <summary>
    ''' xUnit makes a new instance for each test, so each test gets three new ids of its own.
    ''' </summary>
    Private ReadOnly current As Guid = Guid.NewGuid()
    Private ReadOnly chosen As Guid = Guid.NewGuid()
    Private ReadOnly third As Guid = Guid.NewGuid()
    ''' <summary>
    ''' Prepare moves the local database to this path, and SettingsOf reads it from there.
    ''' </summary>
    Private ReadOnly local As String = Form1.PercorsoDatiLocali_NEW()

    ''' <summary>
    ''' The current point of sale recorded from a shop database through the first tab, and the local
    ''' database holding three points of sale, each with its settings row unless it is left out.
    ''' </summary>
    Private Sub Prepare(ParamArray withoutSettings As Guid())
        Using form As New Form1()
            form.Show()
            ' The upgrade records current in the settings file, and a later Form1 reads it back
            ' from that file on load.
            Upgrade(form, NewDatabase(current))
        End Using
        ' File.Move does not create folders, so the folder must exist before the database is moved
        ' into it.
        IO.Directory.CreateDirectory(Form1.cartellaUscitaAccess())
        IO.File.Move(NewDatabase(current, chosen, third), local)
        ' For example, Prepare(current) inserts settings rows only for chosen and third.
        For Each point In {current, chosen, third}.Except(withoutSettings)
            ' The $ string puts each point in braces, and each Stampante value names its own
            ' point, so SettingsOf can show whose row ended up where after a swap.
            Sql(local, $"INSERT INTO Impostazioni VALUES ('{{{point}}}', 'Stampante {point}', 'it');")
        Next
    End Sub

    ''' <summary>Opens the tab, chooses the point of sale in the list (none for Guid.Empty) and presses the button; returns the messages shown.</summary>
    Private Shared Function Swap(form As Form1, point As Guid) As List(Of String)
        ' SimpleButton1's parent is a TabPage because the layout stub builds each group's items
        ' directly on its page.
        form.LayoutControl1.Controls.OfType(Of TabControl)().Single().SelectedTab = DirectCast(form.SimpleButton1.Parent, TabPage)
        ' SelectedValue picks the row whose ValueMember equals point; for Guid.Empty nothing is
        ' chosen, so EditValue stays Nothing.
        If point <> Guid.Empty Then form.LookUpEdit1.Controls.OfType(Of ComboBox)().Single().SelectedValue = point
        Return Messages(Sub() form.SimpleButton1.PerformClick())
    End Function

    Private Function SettingsOf(point As Guid) As String
        ' A point with no settings row gives "", since Sql trims what sqlite3 prints.
        Return Sql(local, $"SELECT Stampante FROM Impostazioni WHERE id_Pdv = '{{{point}}}';")
    End Function

    <Fact>
    Public Sub LoadShowsTheTabWithTheCurrentAndTheLocalPointsOfSale()
        Prepare()
        Using form As New Form1()
            form.Show()
            Dim tabs = form.LayoutControl1.Controls.OfType(Of TabControl)().Single()
            Assert.Contains("modifica ID DB", tabs.TabPages.Cast(Of TabPage)().Select(Function(page) page.Text))
            Assert.Equal(current.ToString(), form.TextEdit3.Text)
            Dim list = form.LookUpEdit1.Controls.OfType(Of ComboBox)().Single()
            ' The expected names are sorted because the test expects the list in order of its
            ' display text.
            Assert.Equal({current, chosen, third}.Select(Function(point) "PDV " & point.ToString()).OrderBy(Function(text) text),
                         list.Items.Cast(Of Object)().Select(Function(item) list.GetItemText(item)))
            ' No row is chosen on load, since the stub's Bind sets SelectedIndex to -1.
            Assert.Null(form.LookUpEdit1.EditValue)
        End Using
    End Sub

    <Fact>
    Public Sub SwapsTheSettingsOfTheCurrentAndTheChosenPointOfSale()
        Prepare()
        Using form As New Form1()
            form.Show()
            Assert.Equal({NegozioFacile_2_Sede_Modifica_Termid.My.Resources.titoloOperazioneCompletata & ": " & NegozioFacile_2_Sede_Modifica_Termid.My.Resources.msgOperazioneCompletata}, Swap(form, chosen))
        End Using
        ' The printer values of current and chosen are expected to be exchanged, while third keeps
        ' its own.
        Assert.Equal("Stampante " & current.ToString(), SettingsOf(chosen))
        Assert.Equal("Stampante " & chosen.ToString(), SettingsOf(current))
        Assert.Equal("Stampante " & third.ToString(), SettingsOf(third))
        ' All three points of sale remain, so the swap moves settings between them and deletes
        ' none.
        Assert.Equal("3", Sql(local, "SELECT count(*) FROM PuntoDiVendita;"))
    End Sub

    <Fact>
    Public Sub ACurrentPointOfSaleWithoutSettingsIsReportedAndTheSwapGoesOn()
        Prepare(current)
        Using form As New Form1()
            form.Show()
            ' One message reports 0 updated rows, which is msgRigheAggiornate followed by the
            ' count, and the completion message still follows.
            Assert.Equal({NegozioFacile_2_Sede_Modifica_Termid.My.Resources.titoloRigheAggiornate & ": " & NegozioFacile_2_Sede_Modifica_Termid.My.Resources.msgRigheAggiornate & "0",
                          NegozioFacile_2_Sede_Modifica_Termid.My.Resources.titoloOperazioneCompletata & ": " & NegozioFacile_2_Sede_Modifica_Termid.My.Resources.msgOperazioneCompletata}, Swap(form, chosen))
        End Using
        ' Chosen's settings move to current, and chosen is left with no row at all.
        Assert.Equal("Stampante " & chosen.ToString(), SettingsOf(current))
        Assert.Equal("", SettingsOf(chosen))
    End Sub

    <Fact>
    Public Sub WithNoPointOfSaleChosenNothingIsSwapped()
        Prepare()
        Using form As New Form1()
            form.Show()
            ' The message has an empty caption, so Messages gives ": " followed by the text.
            Assert.Equal({": " & NegozioFacile_2_Sede_Modifica_Termid.My.Resources.msgNessunPdvScelto}, Swap(form, Guid.Empty))
        End Using
        Assert.Equal("Stampante " & current.ToString(), SettingsOf(current))
        Assert.Equal("3", Sql(local, "SELECT count(*) FROM PuntoDiVendita;"))
    End Sub

    <Fact>
    Public Sub WithoutTheLocalDatabaseLoadShowsTheErrorAndTheWindow()
        Using form As New Form1()
            form.Show()
            ' This records current in the settings file, but no local database is ever made, so
            ' the next load cannot open one.
            Upgrade(form, NewDatabase(current))
        End Using
        Using form As New Form1()
            ' On load exactly one message is expected, the open error, and the window still shows.
            Assert.StartsWith("Errore apertura database: ", Messages(Sub() form.Show()).Single())
            Assert.True(form.Visible)
        End Using
    End Sub
End Class
