''' <summary>
''' Drives frmEdition's Edit and context menus on rtfZoneTexte by clicking items with PerformClick,
''' then checks the text, the selection, the clipboard and which items are enabled. Each test gets a
''' new form from AvecFenêtre. Find tests queue answers with Répondre before clicking, and the base
''' timer hands each answer to the next modal window and records that window's title in Titres.
''' </summary>
Public Class EditionTests
    Inherits AvecFenêtre

    <Fact>
    Public Sub LaFrappeMarqueLeTitreUneFois()
        Fenêtre.rtfZoneTexte.SelectedText = "a"
        Fenêtre.rtfZoneTexte.SelectedText = "b"
        ' Two insertions still give a single leading asterisk, so the modified mark is added once
        ' and not once per change.
        Assert.Equal("*Sans Titre", Fenêtre.Text)
        Assert.True(Fenêtre.miAnnuler.Enabled)
    End Sub

    <Fact>
    Public Sub AnnulerPuisRefaire()
        Fenêtre.rtfZoneTexte.SelectedText = "un"
        ' Redo stays disabled until something has been undone.
        Assert.False(Fenêtre.miRefaire.Enabled)
        Fenêtre.miAnnuler.PerformClick()
        ' One undo removes the whole "un" insertion and leaves the text empty.
        Assert.Equal("", Fenêtre.rtfZoneTexte.Text)
        Assert.True(Fenêtre.miRefaire.Enabled)
        Fenêtre.miRefaire.PerformClick()
        Assert.Equal("un", Fenêtre.rtfZoneTexte.Text)
    End Sub

    <Fact>
    Public Sub CouperCopierColler()
        Fenêtre.rtfZoneTexte.Text = "un deux"
        Fenêtre.rtfZoneTexte.Select(0, 2)
        Fenêtre.miCopier.PerformClick()
        Assert.Equal("un", Clipboard.GetText())
        Assert.True(Fenêtre.miColler.Enabled)

        ' In "un deux", start 3 and length 4 cover "deux", so cutting it leaves "un ".
        Fenêtre.rtfZoneTexte.Select(3, 4)
        Fenêtre.miCouper.PerformClick()
        Assert.Equal("deux", Clipboard.GetText())
        Assert.Equal("un ", Fenêtre.rtfZoneTexte.Text)

        Fenêtre.rtfZoneTexte.Select(0, 0)
        Fenêtre.miColler.PerformClick()
        ' Pasting at the caret at 0 puts "deux" before "un ". TrimEnd drops a trailing line feed
        ' that the rich text box may hold after the paste.
        Assert.Equal("deuxun ", Fenêtre.rtfZoneTexte.Text.TrimEnd(vbLf(0)))
    End Sub

    <Fact>
    Public Sub SelectionnerTout()
        Fenêtre.rtfZoneTexte.Text = "un deux"
        Fenêtre.miSelectionner.PerformClick()
        Assert.Equal("un deux", Fenêtre.rtfZoneTexte.SelectedText)

        ' Ctrl+A aussi, sans ouvrir l'aperçu : la touche (WM_KEYDOWN) arrive au texte comme au clavier.
        Fenêtre.rtfZoneTexte.Select(0, 0)
        ' &H100 is WM_KEYDOWN, aimed at the text box handle with Keys.A as the key.
        Dim Touche As Message = Message.Create(Fenêtre.rtfZoneTexte.Handle, &H100, New IntPtr(Keys.A), IntPtr.Zero)
        ' ProcessCmdKey is protected, so reflection on Control calls it with Ctrl+A as key data,
        ' the same command-key path a real key press takes.
        GetType(Control).GetMethod("ProcessCmdKey", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Fenêtre.rtfZoneTexte, {Touche, Keys.Control Or Keys.A})
        Assert.Equal("un deux", Fenêtre.rtfZoneTexte.SelectedText)
        ' An empty Titres shows that the shortcut opened no modal window.
        Assert.Empty(Titres)
    End Sub

    ' Début et longueur de la sélection du texte.
    Private Function Sélection() As Integer()
        ' An array lets Assert.Equal compare start and length as a pair, such as {8, 2}.
        Return {Fenêtre.rtfZoneTexte.SelectionStart, Fenêtre.rtfZoneTexte.SelectionLength}
    End Function

    Private Function Chercher(Texte As String) As Action(Of Form)
        Return Sub(f)
                   CType(f, frmRechercher).txtRechercher.Text = Texte
                   f.AcceptButton.PerformClick()
               End Sub
    End Function

    <Fact>
    Public Sub RechercherSelectionneLaSuiteApresLeCurseur()
        Fenêtre.rtfZoneTexte.Text = "un deux un"
        Fenêtre.rtfZoneTexte.Select(1, 0)
        Répondre(Chercher("UN"))
        Fenêtre.miRechercher.PerformClick()
        ' The caret at 1 is past the first "un", so the search for "UN" skips it and finds the one
        ' at 8. The match ignores case.
        Assert.Equal({8, 2}, Sélection())

        ' Annuler ne change rien.
        Répondre(Sub(f)
                     CType(f, frmRechercher).txtRechercher.Text = "deux"
                     f.CancelButton.PerformClick()
                 End Sub)
        Fenêtre.miRechercher.PerformClick()
        Assert.Equal({8, 2}, Sélection())
        ' The reused find dialog was answered a second time because hiding it removed it from
        ' Répondues.
        Assert.Equal(2, Titres.Count)
    End Sub

    <Fact>
    Public Sub RechercherUnChampVidePrevient()
        Fenêtre.rtfZoneTexte.Text = "un deux"
        Fenêtre.rtfZoneTexte.Select(1, 2)
        ' The first answer submits an empty search and the second closes the warning that follows.
        Répondre(Chercher(""), Fermer(DialogResult.OK))
        Fenêtre.miRechercher.PerformClick()
        ' The first title is the find dialog's own text and the second is the warning's.
        Assert.Equal({"frmRechercher", "Rechercher"}, Titres)
        Assert.Equal({1, 2}, Sélection())
    End Sub

    <Fact>
    Public Sub RechercherLeSuivantJusquAuBout()
        Fenêtre.rtfZoneTexte.Text = "un deux un"
        Répondre(Chercher("un"))
        Fenêtre.miRechercher.PerformClick()
        Fenêtre.miSuivant.PerformClick()
        Assert.Equal({8, 2}, Sélection())

        ' Plus rien après : l'utilisateur est prévenu et la sélection reste.
        Répondre(Fermer(DialogResult.OK))
        Fenêtre.miSuivant.PerformClick()
        ' With no match after 8, a message titled "Rechercher" is answered OK.
        Assert.Equal("Rechercher", Titres.Last())
        Assert.Equal({8, 2}, Sélection())
    End Sub

    <Fact>
    Public Sub HeureDateRemplaceLaSelection()
        Fenêtre.rtfZoneTexte.Text = "ab"
        Fenêtre.rtfZoneTexte.Select(0, 1)
        Fenêtre.miDate.PerformClick()
        ' Selection 0,1 replaced "a", so the text begins with today's short date, holds an h:m
        ' time, and ends with the kept "b".
        Assert.Matches("^" & Regex.Escape(Today.ToShortDateString()) & ".*\d+:\d+.*b$", Fenêtre.rtfZoneTexte.Text)
    End Sub

    <Fact>
    Public Sub RetourAutomatique()
        Fenêtre.miAutoRetour.PerformClick()
        ' Word wrap starts on, so the first click turns it off and unchecks the item.
        Assert.False(Fenêtre.miAutoRetour.Checked)
        Assert.False(Fenêtre.rtfZoneTexte.WordWrap)
        Fenêtre.miAutoRetour.PerformClick()
        Assert.True(Fenêtre.rtfZoneTexte.WordWrap)
    End Sub

    <Fact>
    Public Sub MenuContextuel()
        Assert.Same(Fenêtre.cmsEdition, Fenêtre.rtfZoneTexte.ContextMenuStrip)
        Fenêtre.rtfZoneTexte.Text = "un deux"
        Fenêtre.rtfZoneTexte.Select(0, 3)
        Fenêtre.cmiCouper.PerformClick()
        Assert.Equal("deux", Fenêtre.rtfZoneTexte.Text)
        ' A cut from the context menu enables Paste in the main menu.
        Assert.True(Fenêtre.miColler.Enabled)
        Fenêtre.cmiAnnuler.PerformClick()
        Assert.Equal("un deux", Fenêtre.rtfZoneTexte.Text)
        Assert.True(Fenêtre.miRefaire.Enabled)
        Fenêtre.rtfZoneTexte.Select(0, 3)
        Fenêtre.cmiCopier.PerformClick()
        Fenêtre.rtfZoneTexte.Select(7, 0)
        Fenêtre.cmiColler.PerformClick()
        ' "un " copied at 0 and pasted at the end (7) gives "un deuxun ".
        Assert.Equal("un deuxun ", Fenêtre.rtfZoneTexte.Text.TrimEnd(vbLf(0)))
    End Sub
End Class
