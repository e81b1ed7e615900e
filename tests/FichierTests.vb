''' <summary>
''' Checks that the application starts on an untitled frmEdition, then drives the File menu: New,
''' Open, Save, Save As, Print, Preview and Quit. Queued answers settle the "Etes-vous sur?"
''' confirmations, the file and print dialogs, and the error messages. Temporary RTF paths hold the
''' files. An exclusive FileStream lock makes a read or a write fail. The form title shows the file
''' path, with a leading "*" while there are unsaved changes.
''' </summary>
Public Class DémarrageTests
    <Fact>
    Public Sub LeProgrammeOuvreFrmEditionSansTitre()
        Dim Ouverte As Form = Nothing
        Dim Fermer As EventHandler = Sub()
                                         ' Application.Idle fires once the message loop runs.
                                         ' Closing the last open form ends Run so the test can go
                                         ' on and inspect it.
                                         Ouverte = Application.OpenForms.Cast(Of Form)().Last()
                                         Ouverte.Close()
                                     End Sub
        AddHandler Application.Idle, Fermer
        Try
            Call New Global.Edition.My.MyApplication().Run({})
        Finally
            ' Removing the handler in Finally keeps it out of later tests even when Run throws.
            RemoveHandler Application.Idle, Fermer
        End Try
        Assert.IsType(Of frmEdition)(Ouverte)
        Assert.Equal("Sans Titre", Ouverte.Text)
    End Sub
End Class

Public Class FichierTests
    Inherits AvecFenêtre

    <Fact>
    Public Sub NouveauDemandeAvantDePerdreLeTravail()
        Fenêtre.rtfZoneTexte.SelectedText = "brouillon"
        Répondre(Fermer(DialogResult.No))
        Fenêtre.miNouveau.PerformClick()
        ' Answering No keeps the text and the modified mark.
        Assert.Equal("brouillon", Fenêtre.rtfZoneTexte.Text)
        Assert.Equal("*Sans Titre", Fenêtre.Text)

        Répondre(Fermer(DialogResult.Yes))
        Fenêtre.miNouveau.PerformClick()
        Assert.Equal("", Fenêtre.rtfZoneTexte.Text)
        Assert.Equal("Sans Titre", Fenêtre.Text)
        Assert.Equal({"Etes-vous sur?", "Etes-vous sur?"}, Titres)

        ' Sans travail à perdre, rien n'est demandé.
        Fenêtre.miNouveau.PerformClick()
        ' With nothing to lose, no question is asked, so there are still two titles.
        Assert.Equal(2, Titres.Count)
    End Sub

    <Fact>
    Public Sub OuvrirMontreLeFichierEtSonFormat()
        Dim Chemin As String = NouveauChemin()
        ' A separate RichTextBox writes an all-bold RTF file, so Open must keep the formatting and
        ' not just the text.
        Using Source As New RichTextBox
            Source.Text = "Gras"
            Source.SelectAll()
            Source.SelectionFont = New Font(Source.SelectionFont, FontStyle.Bold)
            Source.SaveFile(Chemin)
        End Using
        Répondre(Choisir(Chemin))
        Fenêtre.miOuvrir.PerformClick()
        Assert.Equal(Chemin, Fenêtre.Text)
        Assert.Equal("Gras", Fenêtre.rtfZoneTexte.Text.TrimEnd())
        Assert.True(Fenêtre.rtfZoneTexte.SelectionFont.Bold)
    End Sub

    <Fact>
    Public Sub UnFichierIlliblePrevientEtNeChangeRien()
        Dim Chemin As String = NouveauChemin()
        File.WriteAllText(Chemin, "{\rtf1 verrou}")
        ' FileShare.None holds the file exclusively while Open reads it. The second answer closes
        ' the "Erreur" message.
        Using Verrou As New FileStream(Chemin, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            Répondre(Choisir(Chemin), Fermer(DialogResult.OK))
            Fenêtre.miOuvrir.PerformClick()
        End Using
        Assert.Equal("Erreur", Titres.Last())
        ' A failed open leaves the form untitled.
        Assert.Equal("Sans Titre", Fenêtre.Text)
    End Sub

    <Fact>
    Public Sub EnregistrerSousPuisEnregistrer()
        Dim Chemin As String = NouveauChemin()
        Fenêtre.rtfZoneTexte.SelectedText = "un"
        ' Sans titre, Enregistrer demande le chemin par Enregistrer sous.
        Répondre(Choisir(Chemin))
        Fenêtre.miEnregistrer.PerformClick()
        Assert.Equal(Chemin, Fenêtre.Text)
        ' The file begins with an RTF header, so it is saved as rich text.
        Assert.StartsWith("{\rtf", File.ReadAllText(Chemin))

        Fenêtre.rtfZoneTexte.SelectedText = " deux"
        Assert.Equal("*" & Chemin, Fenêtre.Text)
        ' Once a path is known, Save asks nothing. A modal window that opened anyway would be
        ' cancelled and its title recorded.
        Fenêtre.miEnregistrer.PerformClick()
        Assert.Equal(Chemin, Fenêtre.Text)
        Assert.Contains("un deux", File.ReadAllText(Chemin))

        ' Un enregistrement qui échoue prévient et garde la marque.
        Fenêtre.rtfZoneTexte.SelectedText = " trois"
        ' The exclusive lock makes the write fail.
        Using Verrou As New FileStream(Chemin, FileMode.Open, FileAccess.ReadWrite, FileShare.None)
            Répondre(Fermer(DialogResult.OK))
            Fenêtre.miEnregistrer.PerformClick()
        End Using
        Assert.Equal("Erreur", Titres.Last())
        Assert.Equal("*" & Chemin, Fenêtre.Text)
    End Sub

    <Fact>
    Public Sub AnnulerEnregistrerSousLaisseLeTitre()
        Fenêtre.rtfZoneTexte.SelectedText = "un"
        Répondre(Fermer(DialogResult.Cancel))
        Fenêtre.miEnregistrerSous.PerformClick()
        Assert.Equal("*Sans Titre", Fenêtre.Text)
    End Sub

    ''' <summary>
    ''' xUnit makes a new instance for each test, so Pages starts at zero and adds up across the
    ''' prints in one test.
    ''' </summary>
    Private Pages As Integer

    ' Un texte de plus d'une page, dont Pages compte les pages que prtDocument dessine.
    Private Sub ÉcrireUnLongTexte()
        AddHandler Fenêtre.prtDocument.PrintPage, Sub() Pages += 1
        ' 150 lines joined by line feeds run past one page.
        Fenêtre.rtfZoneTexte.Text = String.Join(vbLf, Enumerable.Range(1, 150).Select(Function(i) "Ligne " & i))
    End Sub

    <Fact>
    Public Sub ImprimerUnLongTexteSurPlusieursPages()
        ÉcrireUnLongTexte()
        Répondre(Fermer(DialogResult.OK))
        Fenêtre.miImprimer.PerformClick()
        Dim PremièreImpression As Integer = Pages
        Assert.True(PremièreImpression > 1)

        ' Une nouvelle impression repart de la première page.
        Répondre(Fermer(DialogResult.OK))
        Fenêtre.miImprimer.PerformClick()
        ' Exactly double the first count shows the second print again starts from page one.
        Assert.Equal(2 * PremièreImpression, Pages)

        Répondre(Fermer(DialogResult.Cancel))
        Fenêtre.miImprimer.PerformClick()
        ' Cancelling the print dialog prints nothing.
        Assert.Equal(2 * PremièreImpression, Pages)
    End Sub

    <Fact>
    Public Sub ApercuMontreLesPages()
        ÉcrireUnLongTexte()
        Répondre(Fermer(DialogResult.Cancel))
        Fenêtre.miApercu.PerformClick()
        ' Pages are drawn through prtDocument for the preview even though its window is then
        ' cancelled.
        Assert.True(Pages > 1)
    End Sub

    <Fact>
    Public Sub QuitterDemandeAvantDeFermer()
        Fenêtre.rtfZoneTexte.SelectedText = "brouillon"
        Répondre(Fermer(DialogResult.No))
        Fenêtre.miQuitter.PerformClick()
        Assert.False(Fenêtre.IsDisposed)

        Répondre(Fermer(DialogResult.Yes))
        Fenêtre.miQuitter.PerformClick()
        ' Answering Yes closes the form, which disposes it.
        Assert.True(Fenêtre.IsDisposed)
        Assert.Equal({"Etes-vous sur?", "Etes-vous sur?"}, Titres)
    End Sub
End Class
