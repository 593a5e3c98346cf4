Imports System.Data.SQLite
Imports System.Security.Cryptography

Public Class CreateDB

    ''' <summary>
    ''' Creates Settings\settings.db in plaintext with one row in user and one in config; the
    ''' caller encrypts it right after with ChiffrementSettings.
    ''' </summary>
    Public Shared Sub InitialiserBaseDeDonnees()
        Dim cheminDossier As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Settings")
        IO.Directory.CreateDirectory(cheminDossier)

        ' Le mot de passe fournisseur est tiré au hasard et n'est jamais affiché
        Dim octets As Byte() = New Byte(23) {}
        Using generateur As New RNGCryptoServiceProvider()
            generateur.GetBytes(octets)
        End Using

        Using connection As New SQLiteConnection($"Data Source={IO.Path.Combine(cheminDossier, "settings.db")};Version=3;")
            connection.Open()
            Using command As New SQLiteCommand(connection)
                command.CommandText = "CREATE TABLE user (Masteruser TEXT, Masterpass TEXT, User TEXT, Pass TEXT);" &
                    "CREATE TABLE config (FirstOpen INTEGER, FailedLoginAttempts INTEGER, LastFailedLoginAttempt TEXT);" &
                    "INSERT INTO user (Masteruser, Masterpass, User, Pass) VALUES (@Masteruser, @Masterpass, @User, @Pass);" &
                    "INSERT INTO config (FirstOpen, FailedLoginAttempts) VALUES (@FirstOpen, @FailedLoginAttempts);"
                command.Parameters.AddWithValue("@Masteruser", String.Empty)
                command.Parameters.AddWithValue("@Masterpass", Convert.ToBase64String(octets))
                command.Parameters.AddWithValue("@User", "qwerty123")
                command.Parameters.AddWithValue("@Pass", "qwerty123")
                command.Parameters.AddWithValue("@FirstOpen", 1)
                command.Parameters.AddWithValue("@FailedLoginAttempts", 0)
                command.ExecuteNonQuery()
            End Using
        End Using
    End Sub
End Class
