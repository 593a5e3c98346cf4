Imports Newtonsoft.Json
Imports Newtonsoft.Json.Linq
Imports System.Net.Http
Imports System.Threading.Tasks

Public Class MainChat
    Private Sub MainChat_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Associer la gestion de l'événement KeyDown pour RICHrequest
        AddHandler RICHrequest.KeyDown, AddressOf RICHrequest_KeyDown

        ' Donner le focus à RICHrequest pour permettre la saisie immédiate
        Threading.Thread.Sleep(100)
        RICHrequest.Focus()
    End Sub


    ''' <summary>
    ''' Returns the answer text, or a French message when the body is empty or unexpected, or when
    ''' any exception occurs, so callers always get a string to show.
    ''' </summary>
    Private Async Function GetGptResponseAsync(prompt As String) As Task(Of String)
        Try
            Using client As New HttpClient()
                client.DefaultRequestHeaders.Authorization = New Headers.AuthenticationHeaderValue("Bearer", "YOUR_OPENAI_API_KEY") ' Remplacez par votre clé API OpenAI

                ' Préparer le JSON du corps de la requête pour l'API Chat
                Dim requestBody = New With {
                    .model = "gpt-3.5-turbo", ' Modèle de chat
                    .messages = {
                        New With {.role = "user", .content = prompt}
                    }
                }
                ' This serialises to {"model":...,"messages":[{"role":"user","content":prompt}]}.
                ' Only the current prompt is sent, never earlier turns of the log.
                Dim jsonBody = JsonConvert.SerializeObject(requestBody)
                Dim content = New StringContent(jsonBody, System.Text.Encoding.UTF8, "application/json")

                Dim response = Await client.PostAsync(My.Settings.ChatApiUrl, content)
                ' The HTTP status is not checked, so only the body decides which message is
                ' returned.
                Dim responseString = Await response.Content.ReadAsStringAsync()

                ' Assurez-vous que l'analyse JSON ne cause pas d'erreur si la réponse n'est pas dans le format attendu
                If Not String.IsNullOrEmpty(responseString) Then
                    Dim result = JsonConvert.DeserializeObject(Of JObject)(responseString) ' Utiliser JObject pour une analyse plus flexible
                    ' A body without "choices", such as an error object from the service, ends
                    ' here as the unexpected-response text.
                    If result IsNot Nothing AndAlso result("choices") IsNot Nothing AndAlso result("choices").Any() Then
                        ' Only the first choice is used. A missing "message" or "content" throws,
                        ' and the Catch turns that into the error text.
                        Return result("choices")(0)("message")("content").ToString()
                    Else
                        Return "Réponse inattendue de l'API."
                    End If
                Else
                    Return "Aucune réponse reçue de l'API."
                End If
            End Using
        Catch ex As Exception
            Return $"Erreur lors de la communication avec l'API OpenAI: {ex.Message}"
        End Try
    End Function

    Private Async Sub BTNsend_Click(sender As Object, e As EventArgs) Handles BTNsend.Click
        ' Bloquer la saisie pendant l'envoi de la requête
        RICHrequest.ForeColor = Color.White
        RICHrequest.Enabled = False

        ' A prompt of only spaces or line breaks trims to empty, so nothing is sent.
        Dim userPrompt As String = RICHrequest.Text.Trim()

        If Not String.IsNullOrWhiteSpace(userPrompt) Then

            ' Ajouter la requête de l'utilisateur seulement si elle contient du contenu
            RICHchatai.AppendText($"Vous: {userPrompt}{Environment.NewLine}")

            ' Obtenir la réponse de ChatAI
            Dim response As String = Await GetGptResponseAsync(userPrompt)

            ' Ajouter la réponse de ChatAI en orange au RICHchatai
            Dim startPos As Integer = RICHchatai.TextLength
            Dim chatAnswerPrefix = "Veltera : "
            RICHchatai.AppendText(chatAnswerPrefix)
            ' startPos was read before the append. With a 40-char log, the 9-char prefix is at
            ' 40–48 and the answer starts at 49.
            RICHchatai.Select(startPos, chatAnswerPrefix.Length)
            RICHchatai.SelectionColor = Color.Orange
            startPos += chatAnswerPrefix.Length
            RICHchatai.AppendText(response & Environment.NewLine & Environment.NewLine)
            ' The length excludes the two trailing line breaks, so only the answer text is
            ' selected.
            RICHchatai.Select(startPos, response.Length)
            RICHchatai.SelectionColor = Color.Orange
            RICHchatai.SelectionStart = RICHchatai.TextLength ' Déplacer le curseur à la fin
            RICHchatai.SelectionColor = RICHchatai.ForeColor ' Réinitialiser la couleur pour les futurs textes
            RICHchatai.ScrollToCaret()

            ' Effacer le texte de RICHrequest après l'envoi
            RICHrequest.Clear()
            RICHrequest.Enabled = True
            RICHrequest.ForeColor = Color.Black
            RICHrequest.Focus()
        Else
            ' Nothing is appended, and the text stays in the box.
            RICHrequest.Enabled = True
            RICHrequest.ForeColor = Color.Black
        End If
    End Sub

    ''' <summary>
    ''' Repeats BTNsend_Click step for step, so a change to one send path must be made in the other.
    ''' </summary>
    Private Async Sub RICHrequest_KeyDown(sender As Object, e As KeyEventArgs)
        ' Shift+Enter falls through, and the box inserts the line break itself.
        If e.KeyCode = Keys.Enter AndAlso Not e.Shift Then
            ' Empêcher le bip sonore associé à la touche Entrée
            e.SuppressKeyPress = True

            ' Envoyer la requête
            RICHrequest.ForeColor = Color.White
            RICHrequest.Enabled = False

            Dim userPrompt As String = RICHrequest.Text.Trim()

            If Not String.IsNullOrWhiteSpace(userPrompt) Then
                ' Ajouter la requête de l'utilisateur au RICHchatai
                RICHchatai.AppendText($"Vous: {userPrompt}{Environment.NewLine}")

                ' Obtenir la réponse de ChatAI
                Dim response As String = Await GetGptResponseAsync(userPrompt)

                ' Ajouter la réponse de ChatAI en orange au RICHchatai
                Dim startPos As Integer = RICHchatai.TextLength
                Dim chatAnswerPrefix As String = "Veltera : "
                RICHchatai.AppendText(chatAnswerPrefix)
                RICHchatai.Select(startPos, chatAnswerPrefix.Length)
                RICHchatai.SelectionColor = Color.Orange
                startPos += chatAnswerPrefix.Length
                RICHchatai.AppendText(response & Environment.NewLine & Environment.NewLine)
                RICHchatai.Select(startPos, response.Length)
                RICHchatai.SelectionColor = Color.Orange
                RICHchatai.SelectionStart = RICHchatai.TextLength ' Déplacer le curseur à la fin
                RICHchatai.SelectionColor = RICHchatai.ForeColor ' Réinitialiser la couleur pour les futurs textes
                RICHchatai.ScrollToCaret()

                ' Effacer le texte de RICHrequest après l'envoi
                RICHrequest.Clear()
                RICHrequest.Enabled = True
                RICHrequest.ForeColor = Color.Black
                RICHrequest.Focus()
            Else
                RICHrequest.Enabled = True
                RICHrequest.ForeColor = Color.Black
            End If
        End If
        ' Laisser la touche Entrée avec Shift fonctionner normalement pour les sauts de ligne
    End Sub


End Class
