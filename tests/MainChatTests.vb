Imports System.Diagnostics
Imports System.Net
Imports System.Net.Sockets
Imports EllaVia

''' <summary>
''' MainChat against the chat service stand-in from stubs/ChatApi, started on a free local port.
''' </summary>
Public Class MainChatTests
    Inherits Banc

    ''' <summary>
    ''' Picked before the constructor starts the service on it.
    ''' </summary>
    Private ReadOnly port As Integer = PortLibre()
    Private ReadOnly service As Process

    Public Sub New()
        service = Process.Start(New ProcessStartInfo("mono", $"""{Chemin("ChatApi.exe")}"" {port}") With {.UseShellExecute = False})
        Dim fin As DateTime = DateTime.Now.AddSeconds(15)
        Do
            Try
                Using client As New TcpClient("127.0.0.1", port)
                End Using
                Exit Do
            Catch ex As SocketException When DateTime.Now < fin
                Threading.Thread.Sleep(100)
            End Try
        Loop
    End Sub

    Private Shared Function PortLibre() As Integer
        Dim ecouteur As New TcpListener(IPAddress.Loopback, 0)
        ecouteur.Start()
        ' Binding to port 0 lets the system choose a free port, which Stop releases for the
        ' service.
        PortLibre = CType(ecouteur.LocalEndpoint, IPEndPoint).Port
        ecouteur.Stop()
    End Function

    Private Function OuvrirChat(adresse As String) As MainChat
        ' The error test changes this setting on an open chat, so MainChat reads it at each send.
        Global.EllaVia.My.MySettings.Default("ChatApiUrl") = adresse
        Dim principal As FTPclient = Demarrer()
        SeConnecter(principal)
        principal.BTNai.PerformClick()
        principal.BTNchatBot.PerformClick()
        Return Forms.MainChat
    End Function

    ''' <summary>
    ''' Returns only the text this send appended, waiting until the input is enabled again and the
    ''' history has grown, or 15 seconds.
    ''' </summary>
    Private Shared Function Envoyer(chat As MainChat, prompt As String, parEntree As Boolean) As String
        Dim avant As String = chat.RICHchatai.Text
        chat.RICHrequest.Text = prompt
        If parEntree Then
            ' The Enter key sends just as the button does.
            Evenement(chat.RICHrequest, "OnKeyDown", New KeyEventArgs(Keys.Enter))
        Else
            chat.BTNsend.PerformClick()
        End If
        Pomper(Function() chat.RICHrequest.Enabled AndAlso chat.RICHchatai.Text.Length > avant.Length)
        Return chat.RICHchatai.Text.Substring(avant.Length)
    End Function

    <Fact>
    Public Sub SendEtEntreeAjoutentLaReponseDuServiceEnOrange()
        Dim chat As MainChat = OuvrirChat($"http://127.0.0.1:{port}/v1/chat/completions")

        Dim reponse As String = "Vous avez écrit « Bonjour le bot » (3 mots)."
        Assert.StartsWith($"Vous: Bonjour le bot{vbLf}Veltera : {reponse}", Envoyer(chat, "Bonjour le bot", False))
        ' Selects the reply so that its colour can be checked.
        chat.RICHchatai.Select(chat.RICHchatai.Text.IndexOf(reponse), reponse.Length)
        Assert.Equal(Color.Orange, chat.RICHchatai.SelectionColor)
        Assert.Equal("", chat.RICHrequest.Text)

        Assert.StartsWith("Vous: deux mots" & vbLf & "Veltera : Vous avez écrit « deux mots » (2 mots).", Envoyer(chat, "deux mots", True))

        ' A blank prompt appends nothing and leaves the input as typed, so Pomper waits its full
        ' 15 seconds.
        Assert.Equal("", Envoyer(chat, "   ", False))
        Assert.Equal("   ", chat.RICHrequest.Text)
    End Sub

    <Fact>
    Public Sub UneErreurDuServiceOuUnPortFermeDonnentLeurMessage()
        Dim chat As MainChat = OuvrirChat($"http://127.0.0.1:{port}/v1/ailleurs")
        Assert.Contains("Veltera : Réponse inattendue de l'API.", Envoyer(chat, "bonjour", False))

        ' A freshly freed port has nothing listening, so the connection fails instead of getting a
        ' reply.
        Global.EllaVia.My.MySettings.Default("ChatApiUrl") = $"http://127.0.0.1:{PortLibre()}/v1/chat/completions"
        Assert.Contains("Veltera : Erreur lors de la communication avec l'API OpenAI: ", Envoyer(chat, "bonjour", False))
    End Sub

    Public Overrides Sub Dispose()
        service.Kill()
        MyBase.Dispose()
    End Sub
End Class
