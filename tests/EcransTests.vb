Imports EllaVia

Public Class EcransTests
    Inherits Banc

    <Fact>
    Public Sub LAideMontreLaConsoleQuiResteBrancheeApresSaFermeture()
        Dim principal As FTPclient = Demarrer()
        ' Taken before the click so that Assert.Same can check the later Help click reuses this
        ' very form.
        Dim console As LocalConsole = Forms.LocalConsole

        principal.BTNhelp.PerformClick()
        Assert.True(console.Visible)
        System.Console.WriteLine("premier message")
        ' The text reaches RICHconsole through the message loop, so this pumps until it shows up
        ' or 15 seconds pass.
        Pomper(Function() console.RICHconsole.Text.Contains("premier message"))
        Assert.Contains("premier message", console.RICHconsole.Text)

        console.Close()
        ' LocalConsole_FormClosing cancels a user close and only hides the form.
        Assert.False(console.IsDisposed OrElse console.Visible)
        principal.BTNhelp.PerformClick()
        Assert.Same(console, Forms.LocalConsole)
        Assert.True(console.Visible)
        System.Console.WriteLine("second message")
        Pomper(Function() console.RICHconsole.Text.Contains("second message"))
        Assert.Contains("second message", console.RICHconsole.Text)

        ' Text written after a line feed waits for its own line, even before the first is shown.
        System.Console.Write("ligne entière" & vbLf & "début")
        Pomper(Function() console.RICHconsole.Text.Contains("ligne entière"))
        Assert.EndsWith("ligne entière" & vbLf, console.RICHconsole.Text)
    End Sub

    <Fact>
    Public Sub LeDossierSecuriseChiffreUnFichierEtLeRendEnClair()
        Dim principal As FTPclient = Demarrer()
        SeConnecter(principal)
        principal.BTNsecurity.PerformClick()
        principal.BTNsecureFolder.PerformClick()
        Dim bunker As Bunker = Forms.Bunker
        ' The Bunker form is shown inside the main window's PanelChildForm.
        Assert.Contains(bunker, principal.PanelChildForm.Controls.Cast(Of Control)())

        Dim original As String = Path.Combine(Path.GetTempPath(), "notes-bunker.txt")
        File.WriteAllLines(original, {"première ligne", "deuxième ligne", "troisième ligne"})
        ' Called directly, which skips OpenFileDialog.
        bunker.Ajouter(original)

        ' The base class deleted Bunker beforehand, so this file is the only entry.
        Dim stocke As String = Chemin("Bunker", "notes-bunker.txt.aes")
        Assert.Equal({"notes-bunker.txt.aes"}, bunker.LISTfiles.Items.Cast(Of ListViewItem)().Select(Function(i) i.Text))
        ' The stored copy is encrypted, not a plain copy, and the source is left in place.
        Assert.NotEqual(File.ReadAllBytes(original), File.ReadAllBytes(stocke))
        Assert.True(File.Exists(original))

        Dim rendu As String = Path.Combine(Path.GetTempPath(), "notes-bunker-rendu.txt")
        bunker.Extraire("notes-bunker.txt.aes", rendu)
        ' A byte-for-byte round trip through ChiffrementDB and DechiffrementDB.
        Assert.Equal(File.ReadAllBytes(original), File.ReadAllBytes(rendu))
    End Sub
End Class
