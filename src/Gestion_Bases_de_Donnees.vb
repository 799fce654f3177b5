''' <summary>
''' Opens one read-write ADODB connection to an Access database and keeps it in a public field that
''' other code shares.
''' </summary>
Module Gestion_Bases_de_Donnees
    Public ChaineDeConnexion As ADODB.Connection
    Public Sub Ouvrir_La_Connexion()
        ChaineDeConnexion = New ADODB.Connection
        ChaineDeConnexion.Provider = "Microsoft.ACE.OLEDB.12.0;Jet OLEDB:Database Password= <DATABASE_PASSWORD>"
        ' The database path is built from the program's startup folder, so the Bases folder must
        ' sit beside the executable.
        ChaineDeConnexion.ConnectionString = Application.StartupPath & "\Bases\Service_Base_de_Donnees.Accdb"
        ChaineDeConnexion.CursorLocation = ADODB.CursorLocationEnum.adUseClient
        ChaineDeConnexion.Mode = ADODB.ConnectModeEnum.adModeReadWrite
        ChaineDeConnexion.Open("", "", "", -1)
    End Sub
End Module
