Imports Oracle.DataAccess.Client

''' <summary>
''' La connexion unique du programme à la base de données
''' </summary>
Module ModuleBDD

    Dim conn As OracleConnection

    'Ouvrir la connexion
    Public Sub connection()
        conn = New OracleConnection(My.Settings.ConnectionString)
        conn.Open()
    End Sub

    'Fermer la connexion
    Public Sub deconnection()
        conn.Close()
    End Sub

    'Exécuter une requête (avec ou sans résultat) et rendre son reader
    Public Sub do_sql(ByVal sql As String, ByRef reader As OracleDataReader)
        Dim cmd As New OracleCommand(sql, conn)
        reader = cmd.ExecuteReader()
    End Sub

End Module
