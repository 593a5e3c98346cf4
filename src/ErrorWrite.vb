' Appends one row to the log table of an SQLite database for each LogError call, opening and
' closing its own connection every time.
Imports System.Data.SQLite

Public Class ErrorWrite

    ' Propriété statique pour la chaîne de connexion
    Private Shared ReadOnly Property ConnectionString As String
        Get
            Dim appPath As String = AppDomain.CurrentDomain.BaseDirectory
            ' Concatenated without Path.Combine, so this is settings.db directly in the base
            ' directory (which normally ends with a separator), not the Settings copy
            ' EncryptionLoc uses.
            Return "Data Source=" & appPath & "settings.db"
        End Get
    End Property

    ' Méthode pour écrire les erreurs dans la base de données SQLite
    Public Shared Sub LogError(detail As String, Erreur As Integer, ErreurBCKP As Integer)
        Using connection As New SQLiteConnection(ConnectionString)
            connection.Open()
            Using command As New SQLiteCommand(connection)
                command.CommandText = "INSERT INTO log (Timestamp, Erreur, ErreurBCKP, Detail) VALUES (@timestamp, @erreur, @erreurBCKP, @detail)"
                ' Only the date is stored, as eight digits, so entries from one day share the same
                ' timestamp.
                command.Parameters.AddWithValue("@timestamp", DateTime.Now.ToString("yyyyMMdd"))
                command.Parameters.AddWithValue("@erreur", Erreur)
                command.Parameters.AddWithValue("@erreurBCKP", ErreurBCKP)
                command.Parameters.AddWithValue("@detail", detail)

                command.ExecuteNonQuery()
            End Using
            connection.Close()
        End Using
    End Sub
End Class
