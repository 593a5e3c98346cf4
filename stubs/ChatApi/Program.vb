' Stand-in for the chat-completions service that MainChat posts to; it is no language model.
' It listens on 127.0.0.1 at the port given as its argument and answers a POST to
' /v1/chat/completions with the service's JSON shape, its content computed from the user's
' prompt: the prompt told back with its word count. A request without a Bearer token, with a
' body it can't read, or on another path gets an error object with status 401, 400 or 404.
Imports System.IO
Imports System.Net
Imports System.Text
Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq

Module Program
    Sub Main(args As String())
        Dim ecouteur As New HttpListener()
        ecouteur.Prefixes.Add($"http://127.0.0.1:{args(0)}/")
        ecouteur.Start()
        Console.WriteLine($"ChatApi stand-in listening on http://127.0.0.1:{args(0)}/v1/chat/completions")
        Do
            Dim contexte As HttpListenerContext = ecouteur.GetContext()
            Dim statut As Integer = 200
            Dim corps As Object = Repondre(contexte.Request, statut)
            Dim octets As Byte() = Encoding.UTF8.GetBytes(JsonConvert.SerializeObject(corps))
            contexte.Response.StatusCode = statut
            contexte.Response.ContentType = "application/json"
            contexte.Response.OutputStream.Write(octets, 0, octets.Length)
            contexte.Response.Close()
        Loop
    End Sub

    Private Function Repondre(requete As HttpListenerRequest, ByRef statut As Integer) As Object
        If requete.HttpMethod <> "POST" OrElse requete.Url.AbsolutePath <> "/v1/chat/completions" Then
            statut = 404
            Return Erreur("No such endpoint: " & requete.HttpMethod & " " & requete.Url.AbsolutePath)
        End If
        Dim autorisation As String = requete.Headers("Authorization")
        If autorisation Is Nothing OrElse Not autorisation.StartsWith("Bearer ") Then
            statut = 401
            Return Erreur("Missing bearer token.")
        End If

        Dim prompt As String
        Try
            Using lecteur As New StreamReader(requete.InputStream, Encoding.UTF8)
                Dim messages As JArray = CType(JObject.Parse(lecteur.ReadToEnd())("messages"), JArray)
                prompt = messages.LastOrDefault(Function(m) CStr(m("role")) = "user")("content").ToString()
            End Using
        Catch ex As Exception
            statut = 400
            Return Erreur("Unreadable request body: " & ex.Message)
        End Try

        Dim mots As Integer = prompt.Split(New Char() {" "c, ControlChars.Tab, ControlChars.Cr, ControlChars.Lf}, StringSplitOptions.RemoveEmptyEntries).Length
        Dim reponse As String = $"Vous avez écrit « {prompt} » ({mots} mots)."
        Return New With {.choices = {New With {.message = New With {.role = "assistant", .content = reponse}}}}
    End Function

    Private Function Erreur(message As String) As Object
        Return New With {.error = New With {.message = message}}
    End Function
End Module
