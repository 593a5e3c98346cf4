Imports System.Net

''' <summary>
''' FTP client over explicit TLS, connected with the dealer's account from the licence.
''' </summary>
Public Class FTP
    ''' <summary>
    ''' Set in FTP_Load from the first three licence lines and left Nothing when no licence is read;
    ''' BTNupload_Click tests serveur for that case.
    ''' </summary>
    Private utilisateur As String
    Private motDePasse As String
    Private serveur As String
    ''' <summary>
    ''' Always starts and ends with a slash, so a name appended to it gives a full path: "/docs/"
    ''' and "a.txt" give "/docs/a.txt".
    ''' </summary>
    Private cheminCourant As String = "/"

    Private Sub FTP_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        IMGicons.Images.Add("folder", My.Resources.folder)
        IMGicons.Images.Add("file", My.Resources.file)

        ' Sans licence, DecryptAndGetLines a déjà affiché le message du revendeur
        Dim lignes As String() = EncryptionLoc.DecryptAndGetLines()
        If lignes Is Nothing Then Return
        utilisateur = lignes(0)
        motDePasse = lignes(1)
        serveur = lignes(2)
        ' Reached only once the credentials are set, so without a licence the list stays empty.
        ListerDossier()
    End Sub

    Private Function CreerRequete(chemin As String, methode As String) As FtpWebRequest
        Dim requete As FtpWebRequest = CType(WebRequest.Create("ftp://" & serveur & chemin), FtpWebRequest)
        requete.Method = methode
        requete.Credentials = New NetworkCredential(utilisateur, motDePasse)
        ' A server that refuses TLS makes GetResponse throw, and each caller's Catch writes the
        ' message to Console.
        requete.EnableSsl = True
        Return requete
    End Function

    Private Sub ListerDossier()
        LISTfiles.Items.Clear()
        Try
            Using reponse As WebResponse = CreerRequete(cheminCourant, WebRequestMethods.Ftp.ListDirectoryDetails).GetResponse()
                Using lecteur As New IO.StreamReader(reponse.GetResponseStream())
                    Dim ligne As String = lecteur.ReadLine()
                    Do While ligne IsNot Nothing
                        ' Format Unix : droits, liens, propriétaire, groupe, taille, mois, jour, heure, nom
                        Dim champs As String() = ligne.Split(New Char() {" "c}, 9, StringSplitOptions.RemoveEmptyEntries)
                        ' Lines with fewer fields, such as a "total" header, are skipped, and so
                        ' are the "." and ".." entries.
                        If champs.Length = 9 AndAlso champs(8) <> "." AndAlso champs(8) <> ".." Then
                            ' A leading "d" in the permissions marks a directory;
                            ' LISTfiles_DoubleClick reads this image key to decide whether to
                            ' enter it.
                            LISTfiles.Items.Add(champs(8), If(champs(0).StartsWith("d"), "folder", "file"))
                        End If
                        ligne = lecteur.ReadLine()
                    Loop
                End Using
            End Using
        Catch ex As Exception
            ' The list stays cleared, and the message reaches the help console.
            Console.WriteLine("Erreur FTP : " & ex.Message)
        End Try
    End Sub

    Private Sub LISTfiles_DoubleClick(sender As Object, e As EventArgs) Handles LISTfiles.DoubleClick
        If LISTfiles.SelectedItems.Count = 1 AndAlso LISTfiles.SelectedItems(0).ImageKey = "folder" Then
            ' Appending the name and then a slash keeps the trailing-slash rule of cheminCourant.
            cheminCourant &= LISTfiles.SelectedItems(0).Text & "/"
            ListerDossier()
        End If
    End Sub

    Private Sub BTNback_Click(sender As Object, e As EventArgs) Handles BTNback.Click
        If cheminCourant = "/" Then Return
        ' "/a/b/" trims to "/a/b", whose last slash is at index 2, giving "/a/"; "/a/" gives "/".
        ' The root returns early.
        cheminCourant = cheminCourant.Substring(0, cheminCourant.TrimEnd("/"c).LastIndexOf("/"c) + 1)
        ListerDossier()
    End Sub

    Private Sub BTNupload_Click(sender As Object, e As EventArgs) Handles BTNupload.Click
        ' Without a server there is nowhere to upload, so the dialog is not even shown.
        If serveur Is Nothing OrElse OpenFileDialog1.ShowDialog() <> DialogResult.OK Then Return
        Try
            Dim requete As FtpWebRequest = CreerRequete(cheminCourant & IO.Path.GetFileName(OpenFileDialog1.FileName), WebRequestMethods.Ftp.UploadFile)
            ' The whole file is read into memory before the request stream opens.
            Dim contenu As Byte() = IO.File.ReadAllBytes(OpenFileDialog1.FileName)
            Using flux As IO.Stream = requete.GetRequestStream()
                flux.Write(contenu, 0, contenu.Length)
            End Using
            ' The transfer completes only once the server's response is read.
            requete.GetResponse().Close()
        Catch ex As Exception
            Console.WriteLine("Erreur FTP : " & ex.Message)
        End Try
        ' Runs after a failure too, so the list shows what the server holds.
        ListerDossier()
    End Sub
End Class
