''' <summary>
''' A rich-text editor form whose title bar also holds the document's state: the title is the file
''' path or "Sans Titre", and a leading "*" marks unsaved changes. Text edits add the star, saving
''' removes it, and EtesVousSur reads it before closing, New or Open goes ahead. Menu and
''' context-menu items go through shared handlers that switch on the sender's name. Printing and
''' preview share one PrintDocument, whose PrintPage handler splits the plain text into pages and
''' keeps its place in the PositionImpression field.
''' </summary>
Public Class frmEdition

    Private Sub Démarrage(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Load
        rtfZoneTexte.ContextMenuStrip = cmsEdition
        ' The print dialog and the preview use the same document, so ImprimerDocument renders the
        ' pages for both and they share its page position.
        dlgImprimer.Document = prtDocument
        dlgApercue.Document = prtDocument
    End Sub

    Public Sub MessageErreur(ByVal txtMessage As String)
        MessageBox.Show(txtMessage, "Erreur", MessageBoxButtons.OK, MessageBoxIcon.Error)
    End Sub

    '''Affiche une message box demandant confirmation si le contenu du fichier n'a pas été sauvegardé 
    Public Function EtesVousSur() As Boolean
        ' Returns True when there are no unsaved changes or the user answers Yes, and False only
        ' when the title is starred and the user declines. Callers stop their action on False.
        ' This check relies on the title never being empty.
        If Me.Text(0) = "*" Then
            If MessageBox.Show("Contenu modifier mais aucune sauvegarde depuis, Voulez-vous vraiment détruire tout ce travail ?", "Etes-vous sur?", MessageBoxButtons.YesNo, MessageBoxIcon.Question) = Windows.Forms.DialogResult.Yes Then
                EtesVousSur = True
            Else
                EtesVousSur = False
            End If
        Else
            EtesVousSur = True
        End If
    End Function

    Private Sub rtfZoneTexte_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles rtfZoneTexte.TextChanged

        'Si titre inchangé...
        If Me.Text(0) <> "*" Then
            ' The star is added only once, so repeated edits keep a single leading "*" that the
            ' save handlers remove with one Substring.
            Me.Text = "*" & Me.Text
        End If
        ' Any edit leaves something to undo.
        miAnnuler.Enabled = True
    End Sub

    Private Sub frmFermeture(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing

        If EtesVousSur() = False Then
            ' Cancelling the event keeps the form open when the user refuses to lose unsaved work.
            e.Cancel = True
        End If
    End Sub

    Private Sub FichierNouveau(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miNouveau.Click
        If EtesVousSur() = False Then
            Exit Sub
        Else
            ' Clearing raises TextChanged and stars the title. Setting the title afterwards drops
            ' that star, so a new document starts clean. Swapping these two lines would leave
            ' "*Sans Titre".
            rtfZoneTexte.Clear()
            Me.Text = "Sans Titre"
        End If
    End Sub

    Private Sub FichierOuvrir(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miOuvrir.Click
        If EtesVousSur() = False Then
            Exit Sub
        End If
        dlgOuvrir.CheckFileExists = True
        dlgOuvrir.Filter = "(*.rtf)|*.rtf"
        Try
            If dlgOuvrir.ShowDialog() = DialogResult.OK Then
                rtfZoneTexte.LoadFile(dlgOuvrir.FileName)
                ' The title is replaced by the path after loading, so any star added while loading
                ' is dropped. The path then becomes what Enregistrer saves to.
                Me.Text = dlgOuvrir.FileName
            End If
        Catch ex As Exception
            MessageErreur("Impossible d'ouvrir le fichier")
        End Try
    End Sub

    Private Sub FichierEnregistrer(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEnregistrer.Click
        ' A new document has no path yet: Enregistrer sous asks for one.
        If Me.Text.TrimStart("*"c) = "Sans Titre" Then
            FichierEnregistrerSous(sender, e)
            Exit Sub
        End If
        ' Otherwise the title without its "*" is used as the save path.
        If Me.Text(0) = "*" Then
            ' The star is removed first because the title itself is passed to SaveFile as the
            ' path. If saving fails, the star is put back so the document still counts as unsaved.
            Me.Text = Me.Text.Substring(1, Me.Text.Length - 1)
        End If
        Try
            rtfZoneTexte.SaveFile(Me.Text)
        Catch ex As Exception
            MessageErreur("Impossible d'enregistrer le fichier")
            Me.Text = "*" & Me.Text
        End Try
    End Sub

    Private Sub FichierEnregistrerSous(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miEnregistrerSous.Click
        dlgEnregistrer.CheckFileExists = False
        dlgEnregistrer.Filter = "(*.rtf)|*.rtf"
        Try
            If dlgEnregistrer.ShowDialog() = DialogResult.OK Then
                If Me.Text(0) = "*" Then
                    ' The star is dropped before saving so that, if SaveFile fails, the catch
                    ' below can add it back to the title as it was before the save. A cancelled
                    ' dialog leaves the title and its star untouched.
                    Me.Text = Me.Text.Substring(1, Me.Text.Length - 1)
                End If
                rtfZoneTexte.SaveFile(dlgEnregistrer.FileName)
                Me.Text = dlgEnregistrer.FileName
            End If
        Catch ex As Exception
            MessageErreur("Impossible d'enregistrer le fichier")
            Me.Text = "*" & Me.Text
        End Try
    End Sub

    Private Sub FichierQuitter(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miQuitter.Click
        Me.Close()
    End Sub

    Private Sub Edition(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miAnnuler.Click, miRefaire.Click, miCouper.Click, miCopier.Click, miColler.Click, miSelectionner.Click, cmiAnnuler.Click, cmiCouper.Click, cmiCopier.Click, cmiColler.Click
        ' The handler picks its action from the late-bound Name of the clicked item. If a menu
        ' item is renamed without updating these cases, clicking it does nothing.
        Select Case sender.Name
            Case "miAnnuler", "cmiAnnuler"
                rtfZoneTexte.Undo()
                ' After an undo there is something to redo.
                miRefaire.Enabled = True

            Case "miRefaire"
                rtfZoneTexte.Redo()
                ' Mono redoes without repainting the text area.
                rtfZoneTexte.Invalidate()

            Case "miCouper", "cmiCouper"
                rtfZoneTexte.Cut()
                miColler.Enabled = True

            Case "miCopier", "cmiCopier"
                rtfZoneTexte.Copy()
                miColler.Enabled = True

            Case "miColler", "cmiColler"
                rtfZoneTexte.Paste()

            Case "miSelectionner"
                rtfZoneTexte.SelectAll()
        End Select

    End Sub

    Private Sub StylePolice(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miPolice.Click
        If dlgPolice.ShowDialog() = DialogResult.OK Then
            rtfZoneTexte.SelectionFont = dlgPolice.Font
        End If
    End Sub

    Private Sub StyleCouleur(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miCouleur.Click
        If dlgCouleur.ShowDialog() = DialogResult.OK Then
            rtfZoneTexte.SelectionColor = dlgCouleur.Color
        End If
    End Sub

    Private Sub StyleCharactere(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miGras.Click, miItalique.Click, miSouligne.Click, miBarre.Click
        Dim SelectionStyles As FontStyle
        Select Case sender.Name
            Case "miGras"
                miGras.Checked = Not miGras.Checked
            Case "miItalique"
                miItalique.Checked = Not miItalique.Checked
            Case "miSouligne"
                miSouligne.Checked = Not miSouligne.Checked
            Case "miBarre"
                miBarre.Checked = Not miBarre.Checked
        End Select
        ' CInt(True) is -1 in VB, so "And 1" turns each checked flag into 1 before it is shifted
        ' onto the FontStyle bits Bold 1, Italic 2, Underline 4, Strikeout 8. For example, Gras
        ' and Souligne checked give 1 Or 4 = 5, which is Bold and Underline.
        SelectionStyles = CType((CInt(miGras.Checked) And 1) Or ((CInt(miItalique.Checked) And 1) << 1) Or ((CInt(miSouligne.Checked) And 1) << 2) Or ((CInt(miBarre.Checked) And 1) << 3), FontStyle)

        Try
            If rtfZoneTexte.SelectedText = "" Then
                ' With no selection the style applies to the insertion point, so it only affects
                ' the text typed next.
                rtfZoneTexte.SelectionFont = New Font(rtfZoneTexte.SelectionFont, SelectionStyles)
            Else
                Dim SelectionDébuteAncienne As Integer = rtfZoneTexte.SelectionStart
                Dim SelectionLongueurAncienne As Integer = rtfZoneTexte.SelectionLength
                ' The style is applied one character at a time because a selection that mixes
                ' fonts has no single SelectionFont. Each one-character step keeps that
                ' character's family and size and only replaces its style. For example, a
                ' 3-character selection starting at 10 restyles positions 10, 11 and 12, and then
                ' the original selection is restored.
                rtfZoneTexte.SelectionLength = 1
                Dim i As Integer
                For i = 0 To SelectionLongueurAncienne - 1
                    rtfZoneTexte.SelectionStart = SelectionDébuteAncienne + i
                    rtfZoneTexte.SelectionFont = New Font(rtfZoneTexte.SelectionFont, SelectionStyles)
                Next
                rtfZoneTexte.Select(SelectionDébuteAncienne, SelectionLongueurAncienne)
            End If
        Catch ex As Exception
            ' The Font constructor throws when the font family lacks the requested style.
            ' Characters already restyled before the failure keep their new style.
            MessageErreur("Certaine polices ne supportent pas tout les styles")
        End Try
    End Sub

    Private Sub EditionRechercher(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miRechercher.Click
        ' Mono gives the field no focus when the dialog is shown again.
        My.Forms.frmRechercher.txtRechercher.Select()
        ' The search runs only when the user answers OK. EditionRechercherLeSuivant reads the text
        ' to find back from the dialog's field.
        If My.Forms.frmRechercher.ShowDialog() = DialogResult.OK Then
            EditionRechercherLeSuivant(sender, e)
        End If
    End Sub

    Private Sub EditionRechercherLeSuivant(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miSuivant.Click
        Dim Texte As String = My.Forms.frmRechercher.txtRechercher.Text
        Dim Position As Integer = -1
        ' Find throws on an empty string under Mono, and returns the position without selecting it.
        If Texte <> "" Then
            ' The search starts just past the current selection, so each call after a match
            ' continues beyond it. There is no wrap-around: reaching the end reports the text as
            ' not found.
            Position = rtfZoneTexte.Find(Texte, rtfZoneTexte.SelectionStart + rtfZoneTexte.SelectionLength, RichTextBoxFinds.None)
        End If
        If Position = -1 Then
            MessageBox.Show("Impossible de trouver """ & Texte & """", "Rechercher", MessageBoxButtons.OK, MessageBoxIcon.Information)
        Else
            ' Selecting the match is what moves the start of the next search past it.
            rtfZoneTexte.Select(Position, Texte.Length)
        End If
    End Sub

    Private Sub EditionHeureDate(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miDate.Click
        ' Replaces the selection, or inserts at the caret, with the current date and time in the
        ' culture's default format.
        rtfZoneTexte.SelectedText = Now.ToString()
    End Sub

    Private Sub EditionRetourAutomatiqueÀLaLigne(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miAutoRetour.Click
        miAutoRetour.Checked = Not miAutoRetour.Checked
        rtfZoneTexte.WordWrap = miAutoRetour.Checked
    End Sub

    Private Sub FichierImprimer(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miImprimer.Click
        Try
            If dlgImprimer.ShowDialog() = DialogResult.OK Then
                prtDocument.Print()
            End If
        Catch ex As Exception
            MessageErreur("Impossible d'imprimer le fichier")
        End Try
    End Sub

    Private Sub FichierAperçuAvantImpression(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles miApercu.Click
        dlgApercue.ShowDialog()
    End Sub

    'Position dans le texte du début de la prochaine page imprimée
    Private PositionImpression As Integer

    Private Sub ImprimerDocument(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles prtDocument.PrintPage
        Dim NbCaracteres, NbLignes As Integer
        ' Starts from where the previous page stopped, which is zero for the first page.
        Dim Reste As String = rtfZoneTexte.Text.Substring(PositionImpression)
        ' Drawn in points, margins given in hundredths of an inch: Mono's printer places text in
        ' points whatever the page unit.
        e.Graphics.PageUnit = GraphicsUnit.Point
        ' There are 72 points per inch, so hundredths of an inch times 0.72 gives points. For
        ' example, a margin of 100 becomes 72 points.
        Dim Marges As New RectangleF(e.MarginBounds.X * 0.72F, e.MarginBounds.Y * 0.72F, e.MarginBounds.Width * 0.72F, e.MarginBounds.Height * 0.72F)
        ' Fits what remains of the text into the margins: the page takes what fits, the rest waits.
        e.Graphics.MeasureString(Reste, rtfZoneTexte.Font, Marges.Size, StringFormat.GenericTypographic, NbCaracteres, NbLignes)
        ' Only the characters that fit are drawn, in black and in the box's base font, so the
        ' text's colours and styles are not printed.
        e.Graphics.DrawString(Reste.Substring(0, NbCaracteres), rtfZoneTexte.Font, Brushes.Black, Marges, StringFormat.GenericTypographic)
        PositionImpression += NbCaracteres
        ' Another page is requested as long as characters remain.
        e.HasMorePages = PositionImpression < rtfZoneTexte.Text.Length
        ' The next print or preview starts again from the first page.
        If Not e.HasMorePages Then
            PositionImpression = 0
        End If
    End Sub

End Class
