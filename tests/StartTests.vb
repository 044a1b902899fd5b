''' <summary>The window, its "Indietro" button and the file chooser of the first tab.</summary>
Public Class StartTests
    Inherits ProgramTest

    ''' <summary>
    ''' The ProgramTest constructor has removed the settings folder, so the window opens as for a
    ''' new user, and the test expects the other tab to be absent from the TabControl, not merely
    ''' flagged Never.
    ''' </summary>
    <Fact>
    Public Sub WithoutSettingsFileOnlyTheFirstTabShows()
        Using form As New Form1()
            form.Show()
            Assert.Equal("Modifica DB_V.1.6", form.Text)
            Assert.Equal(LayoutVisibility.Never, form.LayoutControlGroup3.Visibility)
            Dim tabs = form.LayoutControl1.Controls.OfType(Of TabControl)().Single()
            Assert.Equal({"PDV su database attuale"}, tabs.TabPages.Cast(Of TabPage)().Select(Function(page) page.Text))
        End Using
    End Sub

    <Fact>
    Public Sub IndietroEndsTheProgram()
        ' Only the timer sets this, so it stays False when the click on SimpleButton3 closes the
        ' form and Application.Run returns within 5000 ms.
        Dim stillRunning As Boolean
        Dim form As New Form1()
        AddHandler form.Shown, Sub() form.SimpleButton3.PerformClick()
        ' Should the button not end the program, the test ends it here, and fails.
        Using late As New Timer() With {.Interval = 5000, .Enabled = True}
            AddHandler late.Tick, Sub()
                                      stillRunning = True
                                      form.Close()
                                  End Sub
            Application.Run(form)
        End Using
        Assert.False(stillRunning)
    End Sub

    <Fact>
    Public Sub EllipsisPutsTheChosenFileInTheBox()
        ' GetTempFileName creates an empty file, so the path typed into the open dialog names a
        ' file that exists.
        Dim chosen = IO.Path.GetTempFileName()
        Dim filter As String = Nothing
        Using form As New Form1()
            form.Show()
            Answering(Sub(dialog)
                          ' The dialog's private owner field holds the OpenFileDialog, the only
                          ' place its Filter can be read back.
                          filter = DirectCast(Field(dialog, "owner"), OpenFileDialog).Filter
                          ' The file name box is taken to be the one combo box whose text is still
                          ' empty.
                          dialog.Controls.OfType(Of ComboBox)().Single(Function(box) box.Text = "").Text = chosen
                          dialog.Controls.OfType(Of Button)().Single(Function(button) button.Text = "Open").PerformClick()
                      End Sub, Sub() form.ButtonEdit1.Controls.OfType(Of Button)().Single().PerformClick())
            Assert.Equal(NegozioFacile_2_Sede_Modifica_Termid.My.Resources.pdvFileFilter, filter)
            Assert.Equal(chosen, form.ButtonEdit1.Text)
        End Using
    End Sub
End Class
