''' <summary>
''' The secured folder: Bunker beside the program holds each file encrypted as its name plus .aes.
''' </summary>
Public Class Bunker
    Private ReadOnly cheminBunker As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Bunker")

    Private Sub Bunker_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        IMGicons.Images.Add("encrypt", My.Resources.encrypt_32)
        IO.Directory.CreateDirectory(cheminBunker)
        ListerFichiers()
    End Sub

    Private Sub ListerFichiers()
        LISTfiles.Items.Clear()
        For Each fichier As String In IO.Directory.GetFiles(cheminBunker)
            LISTfiles.Items.Add(IO.Path.GetFileName(fichier), "encrypt")
        Next
    End Sub

    ''' <summary>
    ''' Puts an encrypted copy of the file into the folder; the original stays where it is.
    ''' </summary>
    Friend Sub Ajouter(cheminSource As String)
        EncryptionLoc.ChiffrementDB(cheminSource, IO.Path.Combine(cheminBunker, IO.Path.GetFileName(cheminSource) & ".aes"))
        ListerFichiers()
    End Sub

    Friend Sub Extraire(nom As String, cheminCible As String)
        EncryptionLoc.DechiffrementDB(IO.Path.Combine(cheminBunker, nom), cheminCible)
    End Sub

    Private Sub BTNencrypt_Click(sender As Object, e As EventArgs) Handles BTNencrypt.Click
        If OpenFileDialog1.ShowDialog() = DialogResult.OK Then Ajouter(OpenFileDialog1.FileName)
    End Sub

    Private Sub BTNdecrypt_Click(sender As Object, e As EventArgs) Handles BTNdecrypt.Click
        If LISTfiles.SelectedItems.Count = 0 Then Return
        Dim nom As String = LISTfiles.SelectedItems(0).Text
        SaveFileDialog1.FileName = IO.Path.GetFileNameWithoutExtension(nom)
        If SaveFileDialog1.ShowDialog() = DialogResult.OK Then Extraire(nom, SaveFileDialog1.FileName)
    End Sub
End Class
