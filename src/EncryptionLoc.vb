' Protects the application's Settings folder with AES and works on the SQLite settings database
' through it. Encrypted files hold a 16-byte IV followed by the ciphertext, under a key built from
' a fixed string. ChiffrerFichier and ChiffrementDB write that layout, and Dechiffrement,
' DechiffrementDB and DechiffrementDBTEST read it. The database methods decrypt settings.db.aes
' into a plain settings.db, then query or update it. After an update they re-encrypt it, and in
' every case they delete the plain copy in a Finally block. The licence is handled separately:
' Licence.lic holds Base64 ciphertext whose IV comes from infok.bin and whose key is derived from
' PassPhrase.
Imports System.Data.SQLite
Imports System.Security.Cryptography
Imports System.Text

Public Class EncryptionLoc
    ' Clé et IV pour l'encryption, ces valeurs doivent être sécurisées et gérées de manière appropriée
    Private Shared ReadOnly PassPhrase As String = "<PASSPHRASE_PLACEHOLDER>"
    Private Shared ReadOnly cheminDossierTemp As String = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData), "Temp")
    Private Shared ReadOnly cheminDossier As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Settings")
    ''' <summary>
    ''' Encrypted settings database; DechiffrementDB reads it and ChiffrementDB replaces it after
    ''' each update.
    ''' </summary>
    Private Shared ReadOnly cheminBaseDeDonneesChiffre As String = IO.Path.Combine(cheminDossier, "settings.db.aes")
    ''' <summary>
    ''' Plain copy written by DechiffrementDB for each read or update and deleted again in the
    ''' Finally block of those methods.
    ''' </summary>
    Private Shared ReadOnly cheminBaseDeDonnees As String = IO.Path.Combine(cheminDossier, "settings.db")

    ''' <summary>
    ''' Encrypts every file directly inside the Settings folder except those ChiffrerFichier skips
    ''' by extension; subfolders are not visited because GetFiles is called without a search option.
    ''' </summary>
    Public Shared Sub ChiffrementSettings()
        Dim cheminDossier As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Settings")
        ChiffrerDossier(cheminDossier, "<ENCRYPTION_KEY_PLACEHOLDER>")
    End Sub
    Private Shared Sub ChiffrerDossier(cheminDossier As String, cleChiffrement As String)
        Dim fichiers As String() = IO.Directory.GetFiles(cheminDossier)
        For Each fichier In fichiers
            ChiffrerFichier(fichier, cleChiffrement)
        Next
    End Sub

    Private Shared Sub ChiffrerFichier(cheminFichier As String, cleChiffrement As String)
        ' Skips files that are already encrypted (.aes) and the licence pair (.lic, .bin), so a
        ' second run does not encrypt settings.db.aes again; ToLower makes the check
        ' case-insensitive.
        If IO.Path.GetExtension(cheminFichier).ToLower() = ".aes" Or
           IO.Path.GetExtension(cheminFichier).ToLower() = ".lic" Or
           IO.Path.GetExtension(cheminFichier).ToLower() = ".bin" Then Return

        Dim aesAlg As Aes = Aes.Create()
        Dim key As Byte() = Encoding.UTF8.GetBytes(cleChiffrement)
        ' The UTF-8 bytes of the key string are cut or zero-padded to KeySize/8 bytes, which is 32
        ' for the default 256-bit key: a 10-byte string gains 22 zero bytes, and a 40-byte string
        ' keeps its first 32. The other methods using the database key repeat this step, so they
        ' all get the same key bytes.
        Array.Resize(key, aesAlg.KeySize \ 8)
        aesAlg.Key = key

        ' Aes.Create supplies a random IV; it is written in clear as the first 16 bytes so the
        ' decrypting methods can read it back.
        Dim iv As Byte() = aesAlg.IV

        ' The output path is the source path plus .aes, so settings.db becomes settings.db.aes,
        ' the path the database methods expect; an existing file there is overwritten.
        Using fs As New IO.FileStream(cheminFichier & ".aes", IO.FileMode.Create)
            fs.Write(iv, 0, iv.Length)

            Using cs As New CryptoStream(fs, aesAlg.CreateEncryptor(), CryptoStreamMode.Write)
                Using fichierInput As New IO.FileStream(cheminFichier, IO.FileMode.Open)
                    ' New Byte(4096) sets the upper bound, so the buffer holds 4097 bytes.
                    Dim buffer As Byte() = New Byte(4096) {}
                    Dim readSize As Integer

                    Do
                        readSize = fichierInput.Read(buffer, 0, buffer.Length)
                        If readSize > 0 Then cs.Write(buffer, 0, readSize)
                    Loop While readSize > 0
                End Using
            End Using
        End Using

        ' The plain original is removed only after the Using blocks have closed the CryptoStream,
        ' which writes the final padded block; an exception earlier leaves the original in place.
        IO.File.Delete(cheminFichier)
    End Sub
    ''' <summary>
    ''' Returns the whole decrypted file as text, decoded by StreamReader (UTF-8 unless a byte-order
    ''' mark says otherwise); the file must have the IV-then-ciphertext layout.
    ''' </summary>
    Public Shared Function Dechiffrement(cheminFichier As String) As String
        Dim aesAlg As Aes = Aes.Create()
        Dim key As Byte() = Encoding.UTF8.GetBytes("<ENCRYPTION_KEY_PLACEHOLDER>")
        Array.Resize(key, aesAlg.KeySize \ 8)
        aesAlg.Key = key

        Dim plaintext As String = ""

        Using fs As New IO.FileStream(cheminFichier, IO.FileMode.Open)
            Dim iv As Byte() = New Byte(15) {}
            ' The first 16 bytes are the stored IV; the CryptoStream then reads from the position
            ' after them.
            fs.Read(iv, 0, iv.Length)
            aesAlg.IV = iv

            Using cs As New CryptoStream(fs, aesAlg.CreateDecryptor(), CryptoStreamMode.Read)
                Using sr As New IO.StreamReader(cs)
                    plaintext = sr.ReadToEnd()
                End Using
            End Using
        End Using

        Return plaintext
    End Function
    ''' <summary>
    ''' Decrypts into cheminFichierTemp, creating or overwriting it; the output stays as raw bytes,
    ''' so this suits the SQLite file, unlike Dechiffrement.
    ''' </summary>
    Public Shared Sub DechiffrementDB(cheminFichierChiffre As String, cheminFichierTemp As String)
        Dim aesAlg As Aes = Aes.Create()
        Dim key As Byte() = Encoding.UTF8.GetBytes("<ENCRYPTION_KEY_PLACEHOLDER>")
        Array.Resize(key, aesAlg.KeySize \ 8)
        aesAlg.Key = key

        Using fs As New IO.FileStream(cheminFichierChiffre, IO.FileMode.Open)
            Dim iv As Byte() = New Byte(15) {}
            fs.Read(iv, 0, iv.Length)
            aesAlg.IV = iv

            Using fichierTemp As New IO.FileStream(cheminFichierTemp, IO.FileMode.Create)
                ' A wrong key or a damaged file shows up here as a CryptographicException from the
                ' padding check.
                Using cs As New CryptoStream(fs, aesAlg.CreateDecryptor(), CryptoStreamMode.Read)
                    cs.CopyTo(fichierTemp)
                End Using
            End Using
        End Using
    End Sub
    ''' <summary>
    ''' Requires infok.bin and Licence.lic at the application root and copies them into Settings;
    ''' existing copies are never overwritten, so a changed root file does not replace them.
    ''' </summary>
    Public Shared Sub CreateSettingFolder()
        Dim rootPath As String = AppDomain.CurrentDomain.BaseDirectory
        Dim settingsFolder As String = IO.Path.Combine(rootPath, "Settings")
        Dim infokFilePath As String = IO.Path.Combine(rootPath, "infok.bin")
        Dim settingsDbFilePath As String = IO.Path.Combine(rootPath, "Licence.lic")

        ' Check if the source files exist
        If Not IO.File.Exists(infokFilePath) OrElse Not IO.File.Exists(settingsDbFilePath) Then
            MessageBox.Show("Error: 'infok.bin' or 'settings.db' does not exist at the application root.", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
        Else
            ' Create the Settings folder if it does not exist
            If Not IO.Directory.Exists(settingsFolder) Then
                IO.Directory.CreateDirectory(settingsFolder)
            End If

            ' Define destination paths
            Dim newInfokFilePath As String = IO.Path.Combine(settingsFolder, "infok.bin")
            Dim newSettingsDbFilePath As String = IO.Path.Combine(settingsFolder, "Licence.lic")

            ' Copy files if they don't already exist
            Try
                If Not IO.File.Exists(newInfokFilePath) Then
                    IO.File.Copy(infokFilePath, newInfokFilePath, False)
                End If

                If Not IO.File.Exists(newSettingsDbFilePath) Then
                    IO.File.Copy(settingsDbFilePath, newSettingsDbFilePath, False)
                End If
            Catch ex As IO.IOException
                ' Only IOException is handled here; other failures, such as access being denied,
                ' propagate to the caller.
                MessageBox.Show($"An error occurred while copying the files: {ex.Message}", "Error", MessageBoxButtons.OK, MessageBoxIcon.Error)
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Returns (Masteruser, Masterpass, User, Pass, FirstOpen) from the first row of user and of
    ''' config; a missing row leaves its fields empty, and an error inside the Try shows a message
    ''' and returns five empty strings.
    ''' </summary>
    Public Shared Function LireDonneesUtilisateur() As Tuple(Of String, String, String, String, String)
        ' Déchiffrer la base de données avant de lire les données
        DechiffrementDB(cheminBaseDeDonneesChiffre, cheminBaseDeDonnees)

        ' DechiffrementDB runs before this Try, so if it throws, the exception reaches the caller
        ' and the Finally cleanup below does not run.
        Try
            Using connection As New SQLiteConnection($"Data Source={cheminBaseDeDonnees};Version=3;")
                connection.Open()

                ' Lire les données de la table User
                Dim Masteruser As String = String.Empty
                Dim Masterpass As String = String.Empty
                Dim User As String = String.Empty
                Dim Pass As String = String.Empty
                Dim selectQueryUser As String = "SELECT Masteruser, Masterpass, User, Pass FROM user;"
                Using commandUser As New SQLiteCommand(selectQueryUser, connection)
                    Using reader As SQLiteDataReader = commandUser.ExecuteReader()
                        If reader.Read() Then
                            ' ToString turns a NULL column (DBNull) into an empty string.
                            Masteruser = reader("Masteruser").ToString()
                            Masterpass = reader("Masterpass").ToString()
                            User = reader("User").ToString()
                            Pass = reader("Pass").ToString()
                        End If
                    End Using
                End Using

                ' Lire les données de la table Config
                Dim FirstOpen As String = String.Empty
                Dim selectQueryConfig As String = "SELECT FirstOpen FROM config;"
                Using commandConfig As New SQLiteCommand(selectQueryConfig, connection)
                    Using reader As SQLiteDataReader = commandConfig.ExecuteReader()
                        If reader.Read() Then
                            FirstOpen = reader("FirstOpen").ToString()
                        End If
                    End Using
                End Using

                ' Returning inside the Using still disposes the connection, and the Finally below
                ' then deletes the plain file.
                Return Tuple.Create(Masteruser, Masterpass, User, Pass, FirstOpen)
            End Using
        Catch ex As Exception
            MessageBox.Show("Erreur lors de la lecture de la base de données : " & ex.Message)
            Return Tuple.Create(String.Empty, String.Empty, String.Empty, String.Empty, String.Empty)
        Finally
            ' Supprimer le fichier déchiffré après avoir lu les données
            If IO.File.Exists(cheminBaseDeDonnees) Then
                Try
                    IO.File.Delete(cheminBaseDeDonnees)
                Catch ex As Exception
                    MessageBox.Show("Erreur lors de la suppression de la base de données : " & ex.Message)
                End Try
            End If
        End Try
    End Function


    ''' <summary>
    ''' Sets User, Pass and FirstOpen on every row of user and config, since the updates have no
    ''' WHERE clause; Masteruser and Masterpass keep their values. Errors go to the console, not to
    ''' a message box.
    ''' </summary>
    Public Shared Sub MettreAJourDonneesUtilisateur(nouveauUser As String, nouveauPass As String, FirstOpen As String)
        ' Déchiffrer la base de données avant de modifier les données
        DechiffrementDB(cheminBaseDeDonneesChiffre, cheminBaseDeDonnees)

        Try
            Using connection As New SQLiteConnection($"Data Source={cheminBaseDeDonnees};Version=3;")
                connection.Open()

                ' Commencer une transaction pour l'efficacité
                Using transaction = connection.BeginTransaction()

                    ' Mettre à jour la table User
                    Dim updateQueryUser As String = "UPDATE user SET User = @nouveauUser, Pass = @nouveauPass;"
                    ' If either update throws, Commit is never reached and disposing the
                    ' transaction rolls both back, so the two tables change together or not at
                    ' all.
                    Using commandUser As New SQLiteCommand(updateQueryUser, connection)
                        commandUser.Parameters.AddWithValue("@nouveauUser", nouveauUser)
                        commandUser.Parameters.AddWithValue("@nouveauPass", nouveauPass)
                        commandUser.ExecuteNonQuery()
                    End Using

                    ' Mettre à jour la table Config
                    Dim updateQueryConfig As String = "UPDATE config SET FirstOpen = @FirstOpen;"
                    Using commandConfig As New SQLiteCommand(updateQueryConfig, connection)
                        commandConfig.Parameters.AddWithValue("@FirstOpen", FirstOpen)
                        commandConfig.ExecuteNonQuery()
                    End Using

                    ' Commit the transaction
                    transaction.Commit()
                End Using
            End Using

            ' Re-chiffrer la base de données après la mise à jour
            ChiffrementDB(cheminBaseDeDonnees, cheminBaseDeDonneesChiffre)

        Catch ex As Exception
            ' An error before ChiffrementDB leaves settings.db.aes with its previous content,
            ' while the plain copy is still deleted below.
            Console.WriteLine("Erreur lors de la mise à jour de la base de données : " & ex.Message)
        Finally
            ' Supprimer le fichier déchiffré après les mises à jour et le rechiffrement
            If IO.File.Exists(cheminBaseDeDonnees) Then
                Try
                    IO.File.Delete(cheminBaseDeDonnees)
                Catch ex As Exception
                    Console.WriteLine("Erreur lors de la suppression de la base de données : " & ex.Message)
                End Try
            End If
        End Try
    End Sub

    ''' <summary>
    ''' Encrypts the source into cheminFichierCible &amp; ".aes" with a fresh random IV, then
    ''' deletes the target and renames the new file onto it. With settings.db.aes as the target, it
    ''' first writes settings.db.aes.aes, so the old encrypted database stays intact until the new
    ''' one is complete.
    ''' </summary>
    Public Shared Sub ChiffrementDB(cheminFichierSource As String, cheminFichierCible As String)
        Dim aesAlg As Aes = Aes.Create()
        Dim key As Byte() = Encoding.UTF8.GetBytes("<ENCRYPTION_KEY_PLACEHOLDER>")
        Array.Resize(key, aesAlg.KeySize \ 8)
        aesAlg.Key = key
        Dim iv As Byte() = aesAlg.IV

        Using fsOutput As New IO.FileStream(cheminFichierCible & ".aes", IO.FileMode.Create)
            fsOutput.Write(iv, 0, iv.Length)

            Using cs As New CryptoStream(fsOutput, aesAlg.CreateEncryptor(), CryptoStreamMode.Write)
                Using fsInput As New IO.FileStream(cheminFichierSource, IO.FileMode.Open)
                    Dim buffer As Byte() = New Byte(4096) {}
                    Dim readSize As Integer

                    Do
                        readSize = fsInput.Read(buffer, 0, buffer.Length)
                        If readSize > 0 Then cs.Write(buffer, 0, readSize)
                    Loop While readSize > 0
                End Using
            End Using
        End Using

        If IO.File.Exists(cheminFichierCible) Then
            IO.File.Delete(cheminFichierCible)
        End If
        IO.File.Move(cheminFichierCible & ".aes", cheminFichierCible)
    End Sub

    ''' <summary>
    ''' Decrypts with a 32-byte AES key that PBKDF2 (Rfc2898DeriveBytes) derives from phraseSecrete
    ''' and a fixed salt, using the IV given by the caller. The plaintext is read as UTF-16
    ''' (Encoding.Unicode), so the licence must have been encrypted from UTF-16 text.
    ''' </summary>
    Private Shared Function Decrypt(cipherText As String, phraseSecrete As String, iv As Byte()) As String
        ' Invalid Base64 throws FormatException here; neither licence reader catches it.
        Dim cipherTextBytes As Byte() = Convert.FromBase64String(cipherText)
        Using aesAlg = Aes.Create()
            Dim pdb = New Rfc2898DeriveBytes(phraseSecrete, Encoding.ASCII.GetBytes("<SALT_PLACEHOLDER>"))
            aesAlg.Key = pdb.GetBytes(32)
            aesAlg.IV = iv
            Using ms = New IO.MemoryStream()
                Using cs = New CryptoStream(ms, aesAlg.CreateDecryptor(), CryptoStreamMode.Write)
                    cs.Write(cipherTextBytes, 0, cipherTextBytes.Length)
                    cs.Close()
                End Using
                ' The result reuses the cipherText variable; ms.ToArray is read after the
                ' CryptoStream has been closed, so the final block is included.
                cipherText = Encoding.Unicode.GetString(ms.ToArray())
            End Using
        End Using
        Return cipherText
    End Function

    ''' <summary>
    ''' Shows the decrypted licence in the RichTXTKeyinfo box of the default SettingsFTP form
    ''' instance, with its second non-empty line hidden.
    ''' </summary>
    Public Shared Sub DecryptAndDisplay()
        Dim licencePath As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "settings\Licence.lic")
        If IO.File.Exists(licencePath) Then
            Dim cipherText As String = IO.File.ReadAllText(licencePath)
            Dim ivPath As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "settings\infok.bin")
            ' infok.bin supplies the IV; ReadAllBytes throws if it is missing, because only
            ' Licence.lic is checked above.
            Dim iv() As Byte = IO.File.ReadAllBytes(ivPath)
            If iv.Length < 16 Then
                ' The IV is forced to 16 bytes: a 12-byte file gets four trailing zero bytes, and
                ' a 20-byte file keeps its first 16.
                ReDim Preserve iv(15)
            ElseIf iv.Length > 16 Then
                Array.Resize(iv, 16)
            End If
            Dim plainText As String = Decrypt(cipherText, PassPhrase, iv)
            ' Splitting on CR and LF separately with RemoveEmptyEntries turns each CRLF into a
            ' single break and drops blank lines.
            Dim lines As List(Of String) = plainText.Split({vbCr, vbLf}, StringSplitOptions.RemoveEmptyEntries).ToList()
            If lines.Count >= 2 Then
                ' Masks the second line with as many asterisks as it has characters, so a
                ' 9-character line becomes *********; with fewer than two lines the text is shown
                ' unmasked with its original breaks.
                lines(1) = New String("*"c, lines(1).Length)
                plainText = String.Join(Environment.NewLine, lines) ' Réassemble les lignes en texte
            End If
            My.Forms.SettingsFTP.RichTXTKeyinfo.Text = plainText
        Else
            MessageBox.Show("Error while reading the key, it seem to no exist, please contact your dealer......")
        End If
    End Sub
    ''' <summary>
    ''' Same decryption as DecryptAndDisplay, but returns the lines unmasked, or returns Nothing
    ''' after a message box when Licence.lic is missing, so callers must check for Nothing.
    ''' </summary>
    Public Shared Function DecryptAndGetLines() As String()
        Dim licencePath As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "settings\Licence.lic")
        If IO.File.Exists(licencePath) Then
            Dim cipherText As String = IO.File.ReadAllText(licencePath)
            Dim ivPath As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "settings\infok.bin")
            Dim iv() As Byte = IO.File.ReadAllBytes(ivPath)

            ' Ajuster la longueur de l'IV à 16 octets
            If iv.Length < 16 Then
                ReDim Preserve iv(15)
            ElseIf iv.Length > 16 Then
                Array.Resize(iv, 16)
            End If

            Dim plainText As String = Decrypt(cipherText, PassPhrase, iv)
            ' Splits on Environment.NewLine only and keeps empty entries, so "A" CRLF "B" CRLF
            ' yields three elements, the last one empty.
            Return plainText.Split(New String() {Environment.NewLine}, StringSplitOptions.None)
        Else
            MessageBox.Show("Error while reading the key, it seem to no exist, please contact your dealer...")
            Return Nothing
        End If
    End Function

    ''' <summary>
    ''' Stores the failed-login count and time in every Config row, writing NULL for the time when
    ''' lastAttempt has no value. It follows the same decrypt, update, re-encrypt and delete
    ''' sequence as MettreAJourDonneesUtilisateur.
    ''' </summary>
    Public Shared Sub UpdateFailedLoginAttempts(attempts As Integer, lastAttempt As DateTime?)
        ' Déchiffrer la base de données avant de modifier les données
        DechiffrementDB(cheminBaseDeDonneesChiffre, cheminBaseDeDonnees)

        Try
            Using connection As New SQLiteConnection($"Data Source={cheminBaseDeDonnees};Version=3;")
                connection.Open()

                ' Mettre à jour les tentatives de connexion échouées et la date de la dernière tentative
                Dim updateQueryConfig As String
                If lastAttempt.HasValue Then
                    updateQueryConfig = "UPDATE Config SET FailedLoginAttempts = @FailedLoginAttempts, LastFailedLoginAttempt = @LastFailedLoginAttempt;"
                    Using commandConfig As New SQLiteCommand(updateQueryConfig, connection)
                        commandConfig.Parameters.AddWithValue("@FailedLoginAttempts", attempts)
                        ' Stored as text with a 24-hour clock, so 14:05:09 rather than 2:05:09 PM,
                        ' with the fields ordered from year down to seconds.
                        commandConfig.Parameters.AddWithValue("@LastFailedLoginAttempt", lastAttempt.Value.ToString("yyyy-MM-dd HH:mm:ss"))
                        commandConfig.ExecuteNonQuery()
                    End Using
                Else
                    updateQueryConfig = "UPDATE Config SET FailedLoginAttempts = @FailedLoginAttempts, LastFailedLoginAttempt = NULL;"
                    Using commandConfig As New SQLiteCommand(updateQueryConfig, connection)
                        commandConfig.Parameters.AddWithValue("@FailedLoginAttempts", attempts)
                        commandConfig.ExecuteNonQuery()
                    End Using
                End If
            End Using

            ' Re-chiffrer la base de données après la mise à jour
            ChiffrementDB(cheminBaseDeDonnees, cheminBaseDeDonneesChiffre)

        Catch ex As Exception
            Console.WriteLine("Erreur lors de la mise à jour des tentatives de connexion échouées : " & ex.Message)
        Finally
            ' Supprimer le fichier déchiffré après les mises à jour et le rechiffrement
            If IO.File.Exists(cheminBaseDeDonnees) Then
                Try
                    IO.File.Delete(cheminBaseDeDonnees)
                Catch ex As Exception
                    Console.WriteLine("Erreur lors de la suppression de la base de données : " & ex.Message)
                End Try
            End If
        End Try
    End Sub


    ''' <summary>
    ''' Same effect as DechiffrementDB: the IV comes from the first 16 bytes, and the rest is
    ''' decrypted into the target, which is created or overwritten.
    ''' </summary>
    Public Shared Sub DechiffrementDBTEST(cheminFichierChiffre As String, cheminFichierCible As String)
        Dim aesAlg As Aes = Aes.Create()
        Dim key As Byte() = Encoding.UTF8.GetBytes("<ENCRYPTION_KEY_PLACEHOLDER>")
        Array.Resize(key, aesAlg.KeySize \ 8)
        aesAlg.Key = key

        Using fs As New IO.FileStream(cheminFichierChiffre, IO.FileMode.Open)
            Dim iv As Byte() = New Byte(15) {}
            fs.Read(iv, 0, iv.Length)
            aesAlg.IV = iv

            Using fichierCible As New IO.FileStream(cheminFichierCible, IO.FileMode.Create)
                Using cs As New CryptoStream(fs, aesAlg.CreateDecryptor(), CryptoStreamMode.Read)
                    cs.CopyTo(fichierCible)
                End Using
            End Using
        End Using
    End Sub

End Class
