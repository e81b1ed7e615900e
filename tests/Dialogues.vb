<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Ouvre frmEdition pour chaque test et répond aux fenêtres modales que ses menus ouvrent.
''' </summary>
Public MustInherit Class AvecFenêtre
    Implements IDisposable

    Protected ReadOnly Fenêtre As New frmEdition
    ' Titre de chaque fenêtre modale répondue, dans l'ordre.
    Protected ReadOnly Titres As New List(Of String)
    Private ReadOnly Réponses As New Queue(Of Action(Of Form))
    Private ReadOnly Minuterie As New Timer With {.Interval = 100}
    Private ReadOnly Répondues As New HashSet(Of Form)

    Protected Sub New()
        AddHandler Minuterie.Tick, AddressOf RépondreÀLaModale
        Minuterie.Start()
        Fenêtre.Show()
    End Sub

    ' Chaque réponse reçoit, l'une après l'autre, les fenêtres modales qui s'ouvrent ensuite.
    Protected Sub Répondre(ParamArray Suivantes() As Action(Of Form))
        Array.ForEach(Suivantes, AddressOf Réponses.Enqueue)
    End Sub

    ' Une fenêtre modale que le test n'attend pas est annulée, et son titre reste dans Titres.
    Private Sub RépondreÀLaModale(sender As Object, e As EventArgs)
        Dim Modale As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso Not Répondues.Contains(f))
        If Modale Is Nothing Then Exit Sub
        ' Une fenêtre réutilisée, comme frmRechercher, attend une nouvelle réponse une fois cachée.
        Répondues.Add(Modale)
        AddHandler Modale.VisibleChanged, Sub() Répondues.Remove(Modale)
        Titres.Add(Modale.Text)
        If Réponses.Count = 0 Then
            Modale.DialogResult = DialogResult.Cancel
        Else
            Réponses.Dequeue()(Modale)
        End If
    End Sub

    Protected Shared Function Fermer(Résultat As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = Résultat
    End Function

    ' Tape le chemin dans une boîte Ouvrir ou Enregistrer, puis la valide.
    Protected Shared Function Choisir(Chemin As String) As Action(Of Form)
        Return Sub(f)
                   f.ActiveControl.Text = Chemin
                   f.AcceptButton.PerformClick()
               End Sub
    End Function

    Protected Shared Function NouveauChemin() As String
        Return Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".rtf")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Minuterie.Dispose()
        Fenêtre.Dispose()
    End Sub
End Class
