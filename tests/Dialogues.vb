<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Ouvre frmEdition pour chaque test et répond aux fenêtres modales que ses menus ouvrent.
''' </summary>
Public MustInherit Class AvecFenêtre
    Implements IDisposable

    Protected ReadOnly Fenêtre As New frmEdition
    ' Titre de chaque fenêtre modale répondue, dans l'ordre.
    Protected ReadOnly Titres As New List(Of String)

    Protected Sub New()
        Fenêtre.Show()
    End Sub

    ' Chaque réponse reçoit, l'une après l'autre, les fenêtres modales qui s'ouvrent ensuite.
    Protected Sub Répondre(ParamArray Réponses() As Action(Of Form))
        Dim Minuterie As New Timer With {.Interval = 100}
        Dim Répondue As Form = Nothing
        Dim Suivante As Integer = 0
        AddHandler Minuterie.Tick,
            Sub()
                Dim Modale As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(f) f.Modal AndAlso f IsNot Répondue)
                If Modale Is Nothing Then Exit Sub
                Répondue = Modale
                Titres.Add(Modale.Text)
                Suivante += 1
                If Suivante = Réponses.Length Then Minuterie.Dispose()
                Réponses(Suivante - 1)(Modale)
            End Sub
        Minuterie.Start()
    End Sub

    Protected Shared Function Fermer(Résultat As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = Résultat
    End Function

    ' Tape le chemin dans une boîte Ouvrir ou Enregistrer, puis la valide.
    Protected Shared Function Choisir(Chemin As String) As Action(Of Form)
        Return Sub(f)
                   f.ActiveControl.Text = Chemin
                   CType(f.AcceptButton, Button).PerformClick()
               End Sub
    End Function

    Protected Shared Function NouveauChemin() As String
        Return Path.Combine(Path.GetTempPath(), Path.GetRandomFileName() & ".rtf")
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        Fenêtre.Dispose()
    End Sub
End Class
