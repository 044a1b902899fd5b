Namespace My.Resources

    ''' <summary>The strings of My Project/Resources.resx.</summary>
    <Global.Microsoft.VisualBasic.HideModuleName()>
    Friend Module Resources

        Private resourceMan As Global.System.Resources.ResourceManager

        Friend ReadOnly Property ResourceManager As Global.System.Resources.ResourceManager
            Get
                If resourceMan Is Nothing Then
                    resourceMan = New Global.System.Resources.ResourceManager("NegozioFacile_2_Sede_Modifica_Termid.Resources", GetType(Resources).Assembly)
                End If
                Return resourceMan
            End Get
        End Property

        Friend ReadOnly Property estensioneFileAccess As String
            Get
                Return ResourceManager.GetString("estensioneFileAccess")
            End Get
        End Property

        Friend ReadOnly Property msgErrorePrimoComando As String
            Get
                Return ResourceManager.GetString("msgErrorePrimoComando")
            End Get
        End Property

        Friend ReadOnly Property msgNessunPdvScelto As String
            Get
                Return ResourceManager.GetString("msgNessunPdvScelto")
            End Get
        End Property

        Friend ReadOnly Property msgOperazioneCompletata As String
            Get
                Return ResourceManager.GetString("msgOperazioneCompletata")
            End Get
        End Property

        Friend ReadOnly Property msgRigheAggiornate As String
            Get
                Return ResourceManager.GetString("msgRigheAggiornate")
            End Get
        End Property

        Friend ReadOnly Property msgRigheUltimoFine As String
            Get
                Return ResourceManager.GetString("msgRigheUltimoFine")
            End Get
        End Property

        Friend ReadOnly Property msgRigheUltimoInizio As String
            Get
                Return ResourceManager.GetString("msgRigheUltimoInizio")
            End Get
        End Property

        Friend ReadOnly Property nessunPdvSpecificatoNelFile As String
            Get
                Return ResourceManager.GetString("nessunPdvSpecificatoNelFile")
            End Get
        End Property

        Friend ReadOnly Property operazioneCorrettamenteEseguita As String
            Get
                Return ResourceManager.GetString("operazioneCorrettamenteEseguita")
            End Get
        End Property

        Friend ReadOnly Property operazioneTerminata As String
            Get
                Return ResourceManager.GetString("operazioneTerminata")
            End Get
        End Property

        Friend ReadOnly Property passwordFileDB As String
            Get
                Return ResourceManager.GetString("passwordFileDB")
            End Get
        End Property

        Friend ReadOnly Property pdvFileFilter As String
            Get
                Return ResourceManager.GetString("pdvFileFilter")
            End Get
        End Property

        Friend ReadOnly Property pdvSqlCheck As String
            Get
                Return ResourceManager.GetString("pdvSqlCheck")
            End Get
        End Property

        Friend ReadOnly Property pdvSqlSelect As String
            Get
                Return ResourceManager.GetString("pdvSqlSelect")
            End Get
        End Property

        Friend ReadOnly Property providerJetOleDb4 As String
            Get
                Return ResourceManager.GetString("providerJetOleDb4")
            End Get
        End Property

        Friend ReadOnly Property s0002BEGIN As String
            Get
                Return ResourceManager.GetString("s0002BEGIN")
            End Get
        End Property

        Friend ReadOnly Property s0003ALTERVar As String
            Get
                Return ResourceManager.GetString("s0003ALTERVar")
            End Get
        End Property

        Friend ReadOnly Property s0004ALTERVat As String
            Get
                Return ResourceManager.GetString("s0004ALTERVat")
            End Get
        End Property

        Friend ReadOnly Property s0005ALTERCat As String
            Get
                Return ResourceManager.GetString("s0005ALTERCat")
            End Get
        End Property

        Friend ReadOnly Property s0006ALTERPro As String
            Get
                Return ResourceManager.GetString("s0006ALTERPro")
            End Get
        End Property

        Friend ReadOnly Property s0007ALTERfid As String
            Get
                Return ResourceManager.GetString("s0007ALTERfid")
            End Get
        End Property

        Friend ReadOnly Property s0008commit1 As String
            Get
                Return ResourceManager.GetString("s0008commit1")
            End Get
        End Property

        Friend ReadOnly Property s0009BEGIN As String
            Get
                Return ResourceManager.GetString("s0009BEGIN")
            End Get
        End Property

        Friend ReadOnly Property s0010ALTERCar As String
            Get
                Return ResourceManager.GetString("s0010ALTERCar")
            End Get
        End Property

        Friend ReadOnly Property s0011ALTEREnu As String
            Get
                Return ResourceManager.GetString("s0011ALTEREnu")
            End Get
        End Property

        Friend ReadOnly Property s0012ALTERLan As String
            Get
                Return ResourceManager.GetString("s0012ALTERLan")
            End Get
        End Property

        Friend ReadOnly Property s0013ALTEROrd As String
            Get
                Return ResourceManager.GetString("s0013ALTEROrd")
            End Get
        End Property

        Friend ReadOnly Property s0014ALTERVen As String
            Get
                Return ResourceManager.GetString("s0014ALTERVen")
            End Get
        End Property

        Friend ReadOnly Property s0015ALTER_Z As String
            Get
                Return ResourceManager.GetString("s0015ALTER_Z")
            End Get
        End Property

        Friend ReadOnly Property s0016ALTER_ScC As String
            Get
                Return ResourceManager.GetString("s0016ALTER_ScC")
            End Get
        End Property

        Friend ReadOnly Property s0017commit2 As String
            Get
                Return ResourceManager.GetString("s0017commit2")
            End Get
        End Property

        Friend ReadOnly Property s0018BEGIN As String
            Get
                Return ResourceManager.GetString("s0018BEGIN")
            End Get
        End Property

        Friend ReadOnly Property s0019ALTERTes As String
            Get
                Return ResourceManager.GetString("s0019ALTERTes")
            End Get
        End Property

        Friend ReadOnly Property s0020ALTER_Pdv As String
            Get
                Return ResourceManager.GetString("s0020ALTER_Pdv")
            End Get
        End Property

        Friend ReadOnly Property s0022CommitTran As String
            Get
                Return ResourceManager.GetString("s0022CommitTran")
            End Get
        End Property

        Friend ReadOnly Property sqlFormatoCorrente As String
            Get
                Return ResourceManager.GetString("sqlFormatoCorrente")
            End Get
        End Property

        Friend ReadOnly Property sqlFormatoPdv As String
            Get
                Return ResourceManager.GetString("sqlFormatoPdv")
            End Get
        End Property

        Friend ReadOnly Property sqlPrimoComandoFine As String
            Get
                Return ResourceManager.GetString("sqlPrimoComandoFine")
            End Get
        End Property

        Friend ReadOnly Property sqlPrimoComandoInizio As String
            Get
                Return ResourceManager.GetString("sqlPrimoComandoInizio")
            End Get
        End Property

        Friend ReadOnly Property sqlUltimoComandoFine As String
            Get
                Return ResourceManager.GetString("sqlUltimoComandoFine")
            End Get
        End Property

        Friend ReadOnly Property sqlUltimoComandoInizio As String
            Get
                Return ResourceManager.GetString("sqlUltimoComandoInizio")
            End Get
        End Property

        Friend ReadOnly Property tabelleLocali As String
            Get
                Return ResourceManager.GetString("tabelleLocali")
            End Get
        End Property

        Friend ReadOnly Property titoloErrorePrimoComando As String
            Get
                Return ResourceManager.GetString("titoloErrorePrimoComando")
            End Get
        End Property

        Friend ReadOnly Property titoloOperazioneCompletata As String
            Get
                Return ResourceManager.GetString("titoloOperazioneCompletata")
            End Get
        End Property

        Friend ReadOnly Property titoloRigheAggiornate As String
            Get
                Return ResourceManager.GetString("titoloRigheAggiornate")
            End Get
        End Property

        Friend ReadOnly Property titoloRigheUltimo As String
            Get
                Return ResourceManager.GetString("titoloRigheUltimo")
            End Get
        End Property

        Friend ReadOnly Property updateIdDB As String
            Get
                Return ResourceManager.GetString("updateIdDB")
            End Get
        End Property
    End Module
End Namespace
