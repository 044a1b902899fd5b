Namespace My
    Partial Friend Class MyApplication
        Protected Overrides Sub OnCreateMainForm()
            Me.MainForm = Global.NegozioFacile_2_Sede_Modifica_Termid.Form1
        End Sub
    End Class
End Namespace
