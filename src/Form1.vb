''' <summary>
''' A setup window that links a local Access database to a point of sale. On load, if the ini file
''' exists (SimpleButton2 writes it), the stored point-of-sale Guid is read from its first line and
''' the lookup is filled from the local database; otherwise that group is hidden. SimpleButton2
''' opens a user-chosen database file, runs a fixed list of resource statements, and when exactly
''' one point of sale is found writes its id to the ini file and updates the database with a fresh
''' Guid. SimpleButton1 runs five commands on the local database built from a new Guid, the stored
''' id and the chosen lookup value. Shared helpers build the folders, file name and connection
''' strings.
''' </summary>
Public Class Form1

    ''' <summary>
    ''' The shared constructor runs once, before the first Form1 is created, so the skins are
    ''' registered before any form is shown.
    ''' </summary>
    Shared Sub New()
        DevExpress.UserSkins.BonusSkins.Register()
        DevExpress.Skins.SkinManager.EnableFormSkins()
    End Sub

    ''' <summary>
    ''' Set in the constructor. The first line of this file holds the point-of-sale Guid.
    ''' </summary>
    Private percorsoFileIni As String
    ''' <summary>
    ''' Filled in Form1_Load and bound to LookUpEdit1. It stays Nothing when the ini file is absent.
    ''' </summary>
    Private puntiDiVendita As DataSet
    ''' <summary>
    ''' Keeps its initial value unless Form1_Load reads the ini file. SimpleButton1 formats it into
    ''' the third and fourth commands.
    ''' </summary>
    Private id_Pdv As Guid = Guid.Empty

    Public Sub New()
        InitializeComponent()
        ' The file is named after appCfg.identificativo and sits in the folder from PathFileIni,
        ' for example ...\NegozioFacile\<title>\<identificativo>.ini.
        percorsoFileIni = System.IO.Path.Combine(PathFileIni(), appCfg.identificativo & ".ini")
    End Sub

    ''' <summary>
    ''' Builds ApplicationData\NegozioFacile\&lt;application title&gt; and creates it when missing,
    ''' with any parent folders, so writing the ini file later does not fail for lack of a folder.
    ''' </summary>
    Private Shared Function PathFileIni() As String
        Dim cartellaIni As String = System.IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "NegozioFacile",
                                                             My.Application.Info.Title)
        If Not System.IO.Directory.Exists(cartellaIni) Then
            System.IO.Directory.CreateDirectory(cartellaIni)
        End If
        Return cartellaIni
    End Function

    Private Sub Form1_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' The lookup group is shown only when the ini file exists.
        If IO.File.Exists(percorsoFileIni) Then
            LayoutControlGroup3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Always
            Using lettore As System.IO.StreamReader = My.Computer.FileSystem.OpenTextFileReader(percorsoFileIni)
                TextEdit3.Text = lettore.ReadLine
                ' This runs outside the Try below. A first line that is not a Guid throws
                ' FormatException, and an empty file gives Nothing to the Guid constructor.
                id_Pdv = New Guid(TextEdit3.Text)
            End Using

            ' The local "_new" database. The Finally block below disposes it whether or not the
            ' fill succeeds.
            Dim sql_PDV As New OleDb.OleDbConnection(ConStringOleDb_NEW())

            Try
                sql_PDV.Open()
                Using sql_SELECT = New OleDb.OleDbCommand(My.Resources.pdvSqlCheck, sql_PDV)

                    Using sqlDA = New OleDb.OleDbDataAdapter(sql_SELECT)
                        Me.puntiDiVendita = New DataSet()
                        ' The DataSet is new, so Tables(0) below is this PuntoDiVendita table.
                        sqlDA.Fill(puntiDiVendita, "PuntoDiVendita")
                        LookUpEdit1.Properties.DataSource = Me.puntiDiVendita.Tables(0)
                        LookUpEdit1.Properties.DisplayMember = "Descrizione"
                        ' EditValue becomes the id_Pdv of the chosen row. If nothing is chosen it
                        ' is Nothing, and SimpleButton1 runs no command.
                        LookUpEdit1.Properties.ValueMember = "id_Pdv"
                    End Using
                End Using
            Catch ex As Exception
                ' Any failure while opening or filling is reported here. If it happens before
                ' DataSource is set, the lookup keeps no data.
                With New synoTro.clsErrorHandler("Errore apertura database", ex, "")
                    .handleError(True)
                End With
            Finally
                sql_PDV.Dispose()
            End Try
        Else
            LayoutControlGroup3.Visibility = DevExpress.XtraLayout.Utils.LayoutVisibility.Never
        End If
    End Sub

    ''' <summary>
    ''' The connection must already be open. The statements run one by one in list order. At the
    ''' first failure that statement's text is added to the log and False is returned, so earlier
    ''' statements have already run. True means every statement ran.
    ''' </summary>
    Private Function EseguiQuerySqlAlterTable(ByRef _conDB As OleDb.OleDbConnection) As Boolean
        Dim queryAlter As List(Of String) = New List(Of String) From {
            My.Resources.s0002BEGIN,
            My.Resources.s0003ALTERVar,
            My.Resources.s0004ALTERVat,
            My.Resources.s0005ALTERCat,
            My.Resources.s0006ALTERPro,
            My.Resources.s0007ALTERfid,
            My.Resources.s0008commit1,
            My.Resources.s0009BEGIN,
            My.Resources.s0010ALTERCar,
            My.Resources.s0011ALTEREnu,
            My.Resources.s0012ALTERLan,
            My.Resources.s0013ALTEROrd,
            My.Resources.s0014ALTERVen,
            My.Resources.s0015ALTER_Z,
            My.Resources.s0016ALTER_ScC,
            My.Resources.s0017commit2,
            My.Resources.s0018BEGIN,
            My.Resources.s0019ALTERTes,
            My.Resources.s0020ALTER_Pdv,
            My.Resources.s0022CommitTran
        }

        For Each testo_dell_alter As String In queryAlter
            Using sqlTrans_Alter = New OleDb.OleDbCommand(testo_dell_alter, _conDB)
                Try
                    sqlTrans_Alter.ExecuteNonQuery()
                Catch ex As Exception
                    With New synoTro.clsErrorHandler("Errore execute Query Alter Table", ex, "")
                        .Log += testo_dell_alter
                        .handleError(True)
                    End With
                    Return False
                End Try
            End Using
        Next
        Return True
    End Function


    Private Sub SimpleButton2_Click(sender As Object, e As EventArgs) Handles SimpleButton2.Click

        ' providerJetOleDb4 takes the file path at {0} and the password at {1}, the same layout
        ' ConStringOleDb_NEW uses for the local file.
        Dim strConn As String = String.Format(My.Resources.providerJetOleDb4, ButtonEdit1.Text, My.Resources.passwordFileDB)

        Using sqlDBcat As New OleDb.OleDbConnection With {.ConnectionString = strConn}
            Try
                sqlDBcat.Open()
            Catch ex As Exception
                With New synoTro.clsErrorHandler("Errore apertura database", ex, "")
                    .handleError(True)
                End With
                ' Leaving here still disposes the connection through Using.
                Exit Sub
            End Try
            ' The statements must run before the select. If any of them fails, nothing more is
            ' done.
            If Not EseguiQuerySqlAlterTable(sqlDBcat) Then Exit Sub

            Using comPdv = New OleDb.OleDbCommand(My.Resources.pdvSqlSelect, sqlDBcat)
                Using daPdv = New OleDb.OleDbDataAdapter(comPdv)
                    Using dsPdv As New DataSet()
                        daPdv.Fill(dsPdv, "PuntoDiVendita")
                        ' Only exactly one row goes on. Zero or several rows show the
                        ' nessunPdvSpecificatoNelFile message.
                        If dsPdv.Tables(0).Rows.Count = 1 Then

                            ' DirectCast needs the column value to be a Guid. Any other type
                            ' throws InvalidCastException.
                            Dim ID_Punto_di_vendita As Guid = DirectCast(dsPdv.Tables(0).Rows(0).Item("id_Pdv"), Guid)
                            TextEdit1.Text = ID_Punto_di_vendita.ToString
                            ' A new id, formatted into updateIdDB below.
                            Dim idDB As Guid = Guid.NewGuid
                            ' Written anew, so that the id stands in the first line, which
                            ' Form1_Load reads. The file is written before the update below, so it
                            ' stays written even if the update fails.
                            Using scrittore As IO.StreamWriter = My.Computer.FileSystem.OpenTextFileWriter(percorsoFileIni, False)
                                scrittore.WriteLine(ID_Punto_di_vendita.ToString)
                                scrittore.Close()
                            End Using

                            Using comUPD = New OleDb.OleDbCommand(String.Format(My.Resources.updateIdDB, idDB))
                                comUPD.Connection = sqlDBcat
                                ' The success message appears only when exactly one row is
                                ' affected. Any other count shows nothing.
                                If comUPD.ExecuteNonQuery = 1 Then
                                    DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.operazioneCorrettamenteEseguita,
                                                                               My.Resources.operazioneTerminata, MessageBoxButtons.OK,
                                                                               MessageBoxIcon.Information)
                                End If
                            End Using
                        Else
                            DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.nessunPdvSpecificatoNelFile)
                        End If
                    End Using
                End Using
            End Using
        End Using
    End Sub

    Private Sub SimpleButton1_Click(sender As Object, e As EventArgs) Handles SimpleButton1.Click
        ' With no point of sale chosen, no command runs.
        If LookUpEdit1.EditValue Is Nothing Then
            DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.msgNessunPdvScelto)
            Exit Sub
        End If
        Using conPdv As New OleDb.OleDbConnection(ConStringOleDb_NEW())
            conPdv.Open()
            ' nuovoId links the commands. It is joined into the first and fifth command texts and
            ' formatted into the second and fourth.
            Dim nuovoId As Guid = Guid.NewGuid()
            Dim righeAggiornate As Integer
            Dim righeUltimo As Integer

            Dim sqlPrimo As String = My.Resources.sqlPrimoComandoInizio & nuovoId.ToString() & My.Resources.sqlPrimoComandoFine
            Using comPrimo As New OleDb.OleDbCommand(sqlPrimo, conPdv)
                ' If the first command affects any count but one, nothing else runs.
                If comPrimo.ExecuteNonQuery() <> 1 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.msgErrorePrimoComando, My.Resources.titoloErrorePrimoComando,
                                                               MessageBoxButtons.OK, MessageBoxIcon.Error)
                    Exit Sub
                End If
            End Using

            ' sqlFormatoPdv is used twice. Here {0} is nuovoId and {1} is the chosen point of
            ' sale. In the fourth command {0} is id_Pdv and {1} is nuovoId. Its row count is not
            ' checked.
            Dim sqlSecondo As String = String.Format(My.Resources.sqlFormatoPdv, nuovoId, LookUpEdit1.EditValue)
            Using comSecondo As New OleDb.OleDbCommand(sqlSecondo, conPdv)
                comSecondo.ExecuteNonQuery()
            End Using

            Dim sqlTerzo As String = String.Format(My.Resources.sqlFormatoCorrente, id_Pdv, LookUpEdit1.EditValue)
            Using comTerzo As New OleDb.OleDbCommand(sqlTerzo, conPdv)
                righeAggiornate = comTerzo.ExecuteNonQuery()
                ' A count other than one only shows the count. The commands that follow still run.
                If righeAggiornate <> 1 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.msgRigheAggiornate & righeAggiornate, My.Resources.titoloRigheAggiornate,
                                                               MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Using

            Dim sqlQuarto As String = String.Format(My.Resources.sqlFormatoPdv, id_Pdv, nuovoId)
            Using comQuarto As New OleDb.OleDbCommand(sqlQuarto, conPdv)
                comQuarto.ExecuteNonQuery()
            End Using

            Dim sqlQuinto As String = My.Resources.sqlUltimoComandoInizio & nuovoId.ToString() & My.Resources.sqlUltimoComandoFine
            Using comQuinto As New OleDb.OleDbCommand(sqlQuinto, conPdv)
                righeUltimo = comQuinto.ExecuteNonQuery()
                ' As with the third command, a wrong count is reported but nothing is stopped.
                If righeUltimo <> 1 Then
                    DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.msgRigheUltimoInizio & righeUltimo & My.Resources.msgRigheUltimoFine,
                                                               My.Resources.titoloRigheUltimo, MessageBoxButtons.OK, MessageBoxIcon.Error)
                End If
            End Using
        End Using
        ' Shown even after a row-count error above. It is skipped only when no point of sale is
        ' chosen or the first command aborts.
        DevExpress.XtraEditors.XtraMessageBox.Show(My.Resources.msgOperazioneCompletata, My.Resources.titoloOperazioneCompletata,
                                                   MessageBoxButtons.OK, MessageBoxIcon.Information)
    End Sub

    Private Sub SimpleButton3_Click(sender As Object, e As EventArgs) Handles SimpleButton3.Click
        ' Ends the application's message loop, closing all forms.
        Application.Exit()
    End Sub

    Private Sub ButtonEdit1_ButtonClick(sender As Object, e As DevExpress.XtraEditors.Controls.ButtonPressedEventArgs) Handles ButtonEdit1.ButtonClick
        ' The chosen path goes into ButtonEdit1.Text, which SimpleButton2 uses as the database
        ' file.
        Using ofd As New OpenFileDialog() With {.Filter = My.Resources.pdvFileFilter, .Multiselect = False}
            If ofd.ShowDialog(Me) = DialogResult.OK Then
                ButtonEdit1.Text = ofd.FileName
            End If
        End Using
    End Sub

    Friend Shared Function nomeFileDatiLocali_NEW() As String
        ' Resource values "T" and ".ext" would give "T_new.ext".
        Return My.Resources.tabelleLocali & "_new" & My.Resources.estensioneFileAccess
    End Function

    Friend Shared Function cartellaUscita() As String
        ' Documents\NegozioFacile\<identificativo>. Unlike PathFileIni, this method does not
        ' create the folder.
        Return IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.Personal), "NegozioFacile", appCfg.identificativo)
    End Function

    Friend Shared Function cartellaUscitaAccess() As String
        Return IO.Path.Combine(cartellaUscita(), "dataBase")
    End Function

    Friend Shared Function PercorsoDatiLocali_NEW() As String
        ' The full path,
        ' Documents\NegozioFacile\<identificativo>\dataBase\<tabelleLocali>_new<extension>, shared
        ' by both connection-string helpers.
        Return IO.Path.Combine(cartellaUscitaAccess(), nomeFileDatiLocali_NEW())
    End Function

    Friend Shared Function ConStringXpo_NEW() As String
        ' An XPO Access string for the same file, with an empty user name and the resource
        ' password.
        Return DevExpress.Xpo.DB.AccessConnectionProvider.GetConnectionString(PercorsoDatiLocali_NEW(), String.Empty, My.Resources.passwordFileDB)
    End Function

    Friend Shared Function ConStringOleDb_NEW() As String
        ' Points to the same file as ConStringXpo_NEW, but as a Jet OLE DB string
        ' for OleDbConnection rather than an XPO string.
        Return String.Format(My.Resources.providerJetOleDb4, PercorsoDatiLocali_NEW(), My.Resources.passwordFileDB)
    End Function

End Class
