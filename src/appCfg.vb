''' <summary>The settings of this installation.</summary>
Friend Module appCfg
    ''' <summary>Names the settings file and the folder of the local database.</summary>
    Friend Const identificativo As String = "NegozioFacile2Sede"
End Module
