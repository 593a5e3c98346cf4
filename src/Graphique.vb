Imports System.Drawing.Text

Public Class Graphique
    ' The collection must outlive the labels that use its font.
    Private Shared ReadOnly polices As New PrivateFontCollection()

    ''' <summary>
    ''' Gives LBLname and LBLUtilitiname the logo font from PalaceScriptMT.ttf beside the program.
    ''' Without that file they keep their designer font.
    ''' </summary>
    Public Shared Sub LoadCustomFont()
        Dim cheminPolice As String = IO.Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "PalaceScriptMT.ttf")
        If Not IO.File.Exists(cheminPolice) Then Return

        polices.AddFontFile(cheminPolice)
        For Each libelle As Label In {FTPclient.LBLname, FTPclient.LBLUtilitiname}
            libelle.Font = New Font(polices.Families(0), libelle.Font.Size, libelle.Font.Style)
        Next
    End Sub
End Class
