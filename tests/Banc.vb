Imports System.Reflection
Imports System.Threading
Imports EllaVia

''' <summary>
''' Each test starts from a program with no Settings or Bunker folder, drives it through its
''' own forms, and keeps the text of each message box it closes.
''' </summary>
Public MustInherit Class Banc
    Implements IDisposable

    Protected ReadOnly Boites As New List(Of String)
    Private WithEvents minuterie As New System.Windows.Forms.Timer() With {.Interval = 50}

    Protected Sub New()
        SynchronizationContext.SetSynchronizationContext(New WindowsFormsSynchronizationContext())
        For Each dossier As String In {"Settings", "Bunker"}
            If Directory.Exists(Chemin(dossier)) Then Directory.Delete(Chemin(dossier), True)
        Next
        minuterie.Start()
    End Sub

    Protected Shared Function Chemin(ParamArray parties As String()) As String
        Return Path.Combine({AppDomain.CurrentDomain.BaseDirectory}.Concat(parties).ToArray())
    End Function

    ' Mono's message box is a modal form that draws its text.
    Private Sub FermerBoites(sender As Object, e As EventArgs) Handles minuterie.Tick
        For Each boite As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
            Boites.Add(CStr(boite.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(boite)))
            boite.Close()
        Next
    End Sub

    Friend Shared ReadOnly Property Forms As Global.EllaVia.My.MyProject.MyForms
        Get
            Return Global.EllaVia.My.MyProject.Forms
        End Get
    End Property

    ''' <summary>Shows the main window, the default instance that the program starts.</summary>
    Protected Function Demarrer() As FTPclient
        Forms.FTPclient.Show()
        Pomper()
        Return Forms.FTPclient
    End Function

    ''' <summary>What Login does after a good sign-in.</summary>
    Protected Shared Sub SeConnecter(principal As FTPclient)
        principal.logedIN = True
        LogOrNot.Check()
    End Sub

    ''' <summary>Raises a control's event as its own On... method does.</summary>
    Protected Shared Sub Evenement(cible As Control, methode As String, e As EventArgs)
        GetType(Control).GetMethod(methode, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(cible, {e})
    End Sub

    Protected Shared Sub Pomper(Optional jusqua As Func(Of Boolean) = Nothing)
        Dim fin As DateTime = DateTime.Now.AddSeconds(If(jusqua Is Nothing, 0.3, 15))
        Do
            Application.DoEvents()
            Thread.Sleep(10)
        Loop Until DateTime.Now > fin OrElse (jusqua IsNot Nothing AndAlso jusqua())
    End Sub

    Public Overridable Sub Dispose() Implements IDisposable.Dispose
        minuterie.Stop()
        For Each f As Form In Application.OpenForms.Cast(Of Form)().ToList()
            f.Dispose()
        Next
        Forms.LocalConsole = Nothing
    End Sub
End Class
