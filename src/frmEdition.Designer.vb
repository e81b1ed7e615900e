<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class frmEdition
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Peut être modifié à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmEdition))
        Me.cmsEdition = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.cmiAnnuler = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator4 = New System.Windows.Forms.ToolStripSeparator()
        Me.cmiCouper = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiCopier = New System.Windows.Forms.ToolStripMenuItem()
        Me.cmiColler = New System.Windows.Forms.ToolStripMenuItem()
        Me.msBarreMenu = New System.Windows.Forms.MenuStrip()
        Me.FichierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.miNouveau = New System.Windows.Forms.ToolStripMenuItem()
        Me.miOuvrir = New System.Windows.Forms.ToolStripMenuItem()
        Me.miEnregistrer = New System.Windows.Forms.ToolStripMenuItem()
        Me.miEnregistrerSous = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator5 = New System.Windows.Forms.ToolStripSeparator()
        Me.miImprimer = New System.Windows.Forms.ToolStripMenuItem()
        Me.miApercu = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator6 = New System.Windows.Forms.ToolStripSeparator()
        Me.miQuitter = New System.Windows.Forms.ToolStripMenuItem()
        Me.miEdition = New System.Windows.Forms.ToolStripMenuItem()
        Me.miAnnuler = New System.Windows.Forms.ToolStripMenuItem()
        Me.miRefaire = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator3 = New System.Windows.Forms.ToolStripSeparator()
        Me.miCouper = New System.Windows.Forms.ToolStripMenuItem()
        Me.miCopier = New System.Windows.Forms.ToolStripMenuItem()
        Me.miColler = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.miSelectionner = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator2 = New System.Windows.Forms.ToolStripSeparator()
        Me.miRechercher = New System.Windows.Forms.ToolStripMenuItem()
        Me.miSuivant = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator7 = New System.Windows.Forms.ToolStripSeparator()
        Me.miDate = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator8 = New System.Windows.Forms.ToolStripSeparator()
        Me.miAutoRetour = New System.Windows.Forms.ToolStripMenuItem()
        Me.FormatToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.StylesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.miGras = New System.Windows.Forms.ToolStripMenuItem()
        Me.miItalique = New System.Windows.Forms.ToolStripMenuItem()
        Me.miSouligne = New System.Windows.Forms.ToolStripMenuItem()
        Me.miBarre = New System.Windows.Forms.ToolStripMenuItem()
        Me.miPolice = New System.Windows.Forms.ToolStripMenuItem()
        Me.miCouleur = New System.Windows.Forms.ToolStripMenuItem()
        Me.dlgCouleur = New System.Windows.Forms.ColorDialog()
        Me.dlgEnregistrer = New System.Windows.Forms.SaveFileDialog()
        Me.dlgOuvrir = New System.Windows.Forms.OpenFileDialog()
        Me.dlgPolice = New System.Windows.Forms.FontDialog()
        Me.dlgApercue = New System.Windows.Forms.PrintPreviewDialog()
        Me.dlgImprimer = New System.Windows.Forms.PrintDialog()
        Me.prtDocument = New System.Drawing.Printing.PrintDocument()
        Me.rtfZoneTexte = New System.Windows.Forms.RichTextBox()
        Me.cmsEdition.SuspendLayout()
        Me.msBarreMenu.SuspendLayout()
        Me.SuspendLayout()
        '
        'cmsEdition
        '
        Me.cmsEdition.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.cmiAnnuler, Me.ToolStripSeparator4, Me.cmiCouper, Me.cmiCopier, Me.cmiColler})
        Me.cmsEdition.Name = "cmsEdition"
        Me.cmsEdition.Size = New System.Drawing.Size(112, 98)
        '
        'cmiAnnuler
        '
        Me.cmiAnnuler.Image = My.Resources.Resources.Edit_UndoHS
        Me.cmiAnnuler.Name = "cmiAnnuler"
        Me.cmiAnnuler.Size = New System.Drawing.Size(111, 22)
        Me.cmiAnnuler.Text = "Annuler"
        '
        'ToolStripSeparator4
        '
        Me.ToolStripSeparator4.Name = "ToolStripSeparator4"
        Me.ToolStripSeparator4.Size = New System.Drawing.Size(108, 6)
        '
        'cmiCouper
        '
        Me.cmiCouper.Image = My.Resources.Resources.CutHS
        Me.cmiCouper.Name = "cmiCouper"
        Me.cmiCouper.Size = New System.Drawing.Size(111, 22)
        Me.cmiCouper.Text = "Couper"
        '
        'cmiCopier
        '
        Me.cmiCopier.Image = My.Resources.Resources.CopyHS
        Me.cmiCopier.Name = "cmiCopier"
        Me.cmiCopier.Size = New System.Drawing.Size(111, 22)
        Me.cmiCopier.Text = "Copier"
        '
        'cmiColler
        '
        Me.cmiColler.Image = My.Resources.Resources.PasteHS
        Me.cmiColler.Name = "cmiColler"
        Me.cmiColler.Size = New System.Drawing.Size(111, 22)
        Me.cmiColler.Text = "Coller"
        '
        'msBarreMenu
        '
        Me.msBarreMenu.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.FichierToolStripMenuItem, Me.miEdition, Me.FormatToolStripMenuItem})
        Me.msBarreMenu.Location = New System.Drawing.Point(0, 0)
        Me.msBarreMenu.Name = "msBarreMenu"
        Me.msBarreMenu.RenderMode = System.Windows.Forms.ToolStripRenderMode.Professional
        Me.msBarreMenu.Size = New System.Drawing.Size(557, 24)
        Me.msBarreMenu.TabIndex = 4
        Me.msBarreMenu.Text = "MenuStrip1"
        '
        'FichierToolStripMenuItem
        '
        Me.FichierToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miNouveau, Me.miOuvrir, Me.miEnregistrer, Me.miEnregistrerSous, Me.ToolStripSeparator5, Me.miImprimer, Me.miApercu, Me.ToolStripSeparator6, Me.miQuitter})
        Me.FichierToolStripMenuItem.Name = "FichierToolStripMenuItem"
        Me.FichierToolStripMenuItem.Size = New System.Drawing.Size(50, 20)
        Me.FichierToolStripMenuItem.Text = "&Fichier"
        '
        'miNouveau
        '
        Me.miNouveau.Name = "miNouveau"
        Me.miNouveau.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.N), System.Windows.Forms.Keys)
        Me.miNouveau.Size = New System.Drawing.Size(231, 22)
        Me.miNouveau.Text = "&Nouveau"
        '
        'miOuvrir
        '
        Me.miOuvrir.Name = "miOuvrir"
        Me.miOuvrir.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.O), System.Windows.Forms.Keys)
        Me.miOuvrir.Size = New System.Drawing.Size(231, 22)
        Me.miOuvrir.Text = "&Ouvrir..."
        '
        'miEnregistrer
        '
        Me.miEnregistrer.Name = "miEnregistrer"
        Me.miEnregistrer.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.miEnregistrer.Size = New System.Drawing.Size(231, 22)
        Me.miEnregistrer.Text = "&Enregistrer"
        '
        'miEnregistrerSous
        '
        Me.miEnregistrerSous.Name = "miEnregistrerSous"
        Me.miEnregistrerSous.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.S), System.Windows.Forms.Keys)
        Me.miEnregistrerSous.Size = New System.Drawing.Size(231, 22)
        Me.miEnregistrerSous.Text = "En&registrer sous..."
        '
        'ToolStripSeparator5
        '
        Me.ToolStripSeparator5.Name = "ToolStripSeparator5"
        Me.ToolStripSeparator5.Size = New System.Drawing.Size(228, 6)
        '
        'miImprimer
        '
        Me.miImprimer.Name = "miImprimer"
        Me.miImprimer.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.miImprimer.Size = New System.Drawing.Size(231, 22)
        Me.miImprimer.Text = "&Imprimer..."
        '
        'miApercu
        '
        Me.miApercu.Name = "miApercu"
        Me.miApercu.ShortcutKeys = CType(((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Alt) _
                    Or System.Windows.Forms.Keys.P), System.Windows.Forms.Keys)
        Me.miApercu.Size = New System.Drawing.Size(231, 22)
        Me.miApercu.Text = "&Aperçu avant impression"
        '
        'ToolStripSeparator6
        '
        Me.ToolStripSeparator6.Name = "ToolStripSeparator6"
        Me.ToolStripSeparator6.Size = New System.Drawing.Size(228, 6)
        '
        'miQuitter
        '
        Me.miQuitter.Name = "miQuitter"
        Me.miQuitter.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.miQuitter.Size = New System.Drawing.Size(231, 22)
        Me.miQuitter.Text = "&Quitter"
        '
        'miEdition
        '
        Me.miEdition.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miAnnuler, Me.miRefaire, Me.ToolStripSeparator3, Me.miCouper, Me.miCopier, Me.miColler, Me.ToolStripSeparator1, Me.miSelectionner, Me.ToolStripSeparator2, Me.miRechercher, Me.miSuivant, Me.ToolStripSeparator7, Me.miDate, Me.ToolStripSeparator8, Me.miAutoRetour})
        Me.miEdition.Name = "miEdition"
        Me.miEdition.Size = New System.Drawing.Size(51, 20)
        Me.miEdition.Text = "&Edition"
        '
        'miAnnuler
        '
        Me.miAnnuler.Enabled = False
        Me.miAnnuler.Image = My.Resources.Resources.Edit_UndoHS
        Me.miAnnuler.Name = "miAnnuler"
        Me.miAnnuler.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Z), System.Windows.Forms.Keys)
        Me.miAnnuler.Size = New System.Drawing.Size(215, 22)
        Me.miAnnuler.Text = "&Annuler"
        '
        'miRefaire
        '
        Me.miRefaire.Enabled = False
        Me.miRefaire.Name = "miRefaire"
        Me.miRefaire.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Y), System.Windows.Forms.Keys)
        Me.miRefaire.Size = New System.Drawing.Size(215, 22)
        Me.miRefaire.Text = "Re&faire"
        '
        'ToolStripSeparator3
        '
        Me.ToolStripSeparator3.Name = "ToolStripSeparator3"
        Me.ToolStripSeparator3.Size = New System.Drawing.Size(212, 6)
        '
        'miCouper
        '
        Me.miCouper.Image = My.Resources.Resources.CutHS
        Me.miCouper.Name = "miCouper"
        Me.miCouper.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.X), System.Windows.Forms.Keys)
        Me.miCouper.Size = New System.Drawing.Size(215, 22)
        Me.miCouper.Text = "&Couper"
        '
        'miCopier
        '
        Me.miCopier.Image = My.Resources.Resources.CopyHS
        Me.miCopier.Name = "miCopier"
        Me.miCopier.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.C), System.Windows.Forms.Keys)
        Me.miCopier.Size = New System.Drawing.Size(215, 22)
        Me.miCopier.Text = "Co&pier"
        '
        'miColler
        '
        Me.miColler.Enabled = False
        Me.miColler.Image = My.Resources.Resources.PasteHS
        Me.miColler.Name = "miColler"
        Me.miColler.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.V), System.Windows.Forms.Keys)
        Me.miColler.Size = New System.Drawing.Size(215, 22)
        Me.miColler.Text = "Co&ller"
        '
        'ToolStripSeparator1
        '
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        Me.ToolStripSeparator1.Size = New System.Drawing.Size(212, 6)
        '
        'miSelectionner
        '
        Me.miSelectionner.Name = "miSelectionner"
        Me.miSelectionner.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.A), System.Windows.Forms.Keys)
        Me.miSelectionner.Size = New System.Drawing.Size(215, 22)
        Me.miSelectionner.Text = "Sélectionner &tout"
        '
        'ToolStripSeparator2
        '
        Me.ToolStripSeparator2.Name = "ToolStripSeparator2"
        Me.ToolStripSeparator2.Size = New System.Drawing.Size(212, 6)
        '
        'miRechercher
        '
        Me.miRechercher.Name = "miRechercher"
        Me.miRechercher.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.F), System.Windows.Forms.Keys)
        Me.miRechercher.Size = New System.Drawing.Size(215, 22)
        Me.miRechercher.Text = "&Rechercher..."
        '
        'miSuivant
        '
        Me.miSuivant.Name = "miSuivant"
        Me.miSuivant.ShortcutKeys = System.Windows.Forms.Keys.F3
        Me.miSuivant.Size = New System.Drawing.Size(215, 22)
        Me.miSuivant.Text = "Rechercher le sui&vant"
        '
        'ToolStripSeparator7
        '
        Me.ToolStripSeparator7.Name = "ToolStripSeparator7"
        Me.ToolStripSeparator7.Size = New System.Drawing.Size(212, 6)
        '
        'miDate
        '
        Me.miDate.Name = "miDate"
        Me.miDate.ShortcutKeys = System.Windows.Forms.Keys.F5
        Me.miDate.Size = New System.Drawing.Size(215, 22)
        Me.miDate.Text = "Heure/&Date"
        '
        'ToolStripSeparator8
        '
        Me.ToolStripSeparator8.Name = "ToolStripSeparator8"
        Me.ToolStripSeparator8.Size = New System.Drawing.Size(212, 6)
        '
        'miAutoRetour
        '
        Me.miAutoRetour.Checked = True
        Me.miAutoRetour.CheckState = System.Windows.Forms.CheckState.Checked
        Me.miAutoRetour.Name = "miAutoRetour"
        Me.miAutoRetour.Size = New System.Drawing.Size(215, 22)
        Me.miAutoRetour.Text = "Retour automatique à la ligne"
        '
        'FormatToolStripMenuItem
        '
        Me.FormatToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.StylesToolStripMenuItem, Me.miPolice, Me.miCouleur})
        Me.FormatToolStripMenuItem.Name = "FormatToolStripMenuItem"
        Me.FormatToolStripMenuItem.Size = New System.Drawing.Size(53, 20)
        Me.FormatToolStripMenuItem.Text = "Forma&t"
        '
        'StylesToolStripMenuItem
        '
        Me.StylesToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.miGras, Me.miItalique, Me.miSouligne, Me.miBarre})
        Me.StylesToolStripMenuItem.Name = "StylesToolStripMenuItem"
        Me.StylesToolStripMenuItem.Size = New System.Drawing.Size(152, 22)
        Me.StylesToolStripMenuItem.Text = "&Styles"
        '
        'miGras
        '
        Me.miGras.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.miGras.Name = "miGras"
        Me.miGras.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.G), System.Windows.Forms.Keys)
        Me.miGras.Size = New System.Drawing.Size(153, 22)
        Me.miGras.Text = "&Gras"
        '
        'miItalique
        '
        Me.miItalique.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Italic, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.miItalique.Name = "miItalique"
        Me.miItalique.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.I), System.Windows.Forms.Keys)
        Me.miItalique.Size = New System.Drawing.Size(153, 22)
        Me.miItalique.Text = "&Italique"
        '
        'miSouligne
        '
        Me.miSouligne.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Underline, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.miSouligne.Name = "miSouligne"
        Me.miSouligne.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.U), System.Windows.Forms.Keys)
        Me.miSouligne.Size = New System.Drawing.Size(153, 22)
        Me.miSouligne.Text = "&Souligné"
        '
        'miBarre
        '
        Me.miBarre.Font = New System.Drawing.Font("Tahoma", 8.25!, System.Drawing.FontStyle.Strikeout, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.miBarre.Name = "miBarre"
        Me.miBarre.Size = New System.Drawing.Size(153, 22)
        Me.miBarre.Text = "&Barré"
        '
        'miPolice
        '
        Me.miPolice.Name = "miPolice"
        Me.miPolice.ShortcutKeys = System.Windows.Forms.Keys.F2
        Me.miPolice.Size = New System.Drawing.Size(152, 22)
        Me.miPolice.Text = "&Police..."
        '
        'miCouleur
        '
        Me.miCouleur.Name = "miCouleur"
        Me.miCouleur.ShortcutKeys = System.Windows.Forms.Keys.F4
        Me.miCouleur.Size = New System.Drawing.Size(152, 22)
        Me.miCouleur.Text = "&Couleur..."
        '
        'dlgOuvrir
        '
        Me.dlgOuvrir.FileName = "OpenFileDialog1"
        '
        'dlgApercue
        '
        Me.dlgApercue.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.dlgApercue.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.dlgApercue.ClientSize = New System.Drawing.Size(400, 300)
        Me.dlgApercue.Enabled = True
        Me.dlgApercue.Icon = CType(resources.GetObject("dlgApercue.Icon"), System.Drawing.Icon)
        Me.dlgApercue.Name = "dlgApercue"
        Me.dlgApercue.Visible = False
        '
        'dlgImprimer
        '
        Me.dlgImprimer.UseEXDialog = True
        '
        'rtfZoneTexte
        '
        Me.rtfZoneTexte.Anchor = CType((((System.Windows.Forms.AnchorStyles.Top Or System.Windows.Forms.AnchorStyles.Bottom) _
                    Or System.Windows.Forms.AnchorStyles.Left) _
                    Or System.Windows.Forms.AnchorStyles.Right), System.Windows.Forms.AnchorStyles)
        Me.rtfZoneTexte.Location = New System.Drawing.Point(0, 27)
        Me.rtfZoneTexte.Name = "rtfZoneTexte"
        Me.rtfZoneTexte.Size = New System.Drawing.Size(557, 254)
        Me.rtfZoneTexte.TabIndex = 5
        Me.rtfZoneTexte.Text = ""
        '
        'frmEdition
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(557, 279)
        Me.Controls.Add(Me.rtfZoneTexte)
        Me.Controls.Add(Me.msBarreMenu)
        Me.MainMenuStrip = Me.msBarreMenu
        Me.MaximizeBox = False
        Me.Name = "frmEdition"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sans Titre"
        Me.cmsEdition.ResumeLayout(False)
        Me.msBarreMenu.ResumeLayout(False)
        Me.msBarreMenu.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents msBarreMenu As System.Windows.Forms.MenuStrip
    Friend WithEvents miEdition As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miCouper As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miCopier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miColler As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripSeparator2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miSelectionner As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miAnnuler As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmsEdition As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents cmiAnnuler As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents cmiCouper As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmiCopier As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents cmiColler As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FichierToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miNouveau As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miOuvrir As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miEnregistrer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miEnregistrerSous As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miImprimer As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miQuitter As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miRefaire As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miRechercher As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miSuivant As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents FormatToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StylesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miPolice As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miCouleur As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miDate As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miGras As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miItalique As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miSouligne As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents miBarre As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator8 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents miAutoRetour As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents dlgCouleur As System.Windows.Forms.ColorDialog
    Friend WithEvents dlgEnregistrer As System.Windows.Forms.SaveFileDialog
    Friend WithEvents dlgOuvrir As System.Windows.Forms.OpenFileDialog
    Friend WithEvents dlgPolice As System.Windows.Forms.FontDialog
    Friend WithEvents dlgApercue As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents dlgImprimer As System.Windows.Forms.PrintDialog
    Friend WithEvents prtDocument As System.Drawing.Printing.PrintDocument
    Friend WithEvents rtfZoneTexte As System.Windows.Forms.RichTextBox
    Friend WithEvents miApercu As System.Windows.Forms.ToolStripMenuItem

End Class
