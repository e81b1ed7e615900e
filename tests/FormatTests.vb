''' <summary>
''' Checks the Format menu. The style items toggle their style on the selection, or on text typed at
''' the caret. The font and color items apply the value preset on dlgPolice or dlgCouleur once the
''' dialog is answered OK.
''' </summary>
Public Class FormatTests
    Inherits AvecFenêtre

    <Fact>
    Public Sub LesStylesCochesSAjoutent()
        ' Sans sélection, les styles cochés vont au texte tapé au curseur.
        Fenêtre.miGras.PerformClick()
        Fenêtre.miSouligne.PerformClick()
        Fenêtre.miBarre.PerformClick()
        Fenêtre.rtfZoneTexte.SelectedText = "x"
        Fenêtre.rtfZoneTexte.Select(0, 1)
        ' The three checked styles combine on the typed "x".
        Assert.Equal(FontStyle.Bold Or FontStyle.Underline Or FontStyle.Strikeout, Fenêtre.rtfZoneTexte.SelectionFont.Style)

        ' Chaque clic coche ou décoche son style sur toute la sélection.
        Fenêtre.rtfZoneTexte.Text = "un deux"
        Fenêtre.rtfZoneTexte.SelectAll()
        Fenêtre.miItalique.PerformClick()
        Fenêtre.miGras.PerformClick()
        Assert.False(Fenêtre.miGras.Checked)
        For Each Position As Integer In {0, 6}
            Fenêtre.rtfZoneTexte.Select(Position, 1)
            ' Checking the first and last characters shows the change covered the whole selection:
            ' italic added, bold removed, underline and strikeout kept.
            Assert.Equal(FontStyle.Italic Or FontStyle.Underline Or FontStyle.Strikeout, Fenêtre.rtfZoneTexte.SelectionFont.Style)
        Next
    End Sub

    <Fact>
    Public Sub PoliceChoisie()
        Fenêtre.rtfZoneTexte.Text = "un deux"
        Fenêtre.rtfZoneTexte.Select(0, 2)
        ' The dialog is preset and then answered OK, so the menu applies 20 point monospace to
        ' "un".
        Fenêtre.dlgPolice.Font = New Font(FontFamily.GenericMonospace, 20)
        Répondre(Fermer(DialogResult.OK))
        Fenêtre.miPolice.PerformClick()
        Assert.Equal(20, Fenêtre.rtfZoneTexte.SelectionFont.Size)
        Assert.Equal(FontFamily.GenericMonospace.Name, Fenêtre.rtfZoneTexte.SelectionFont.FontFamily.Name)
    End Sub

    <Fact>
    Public Sub CouleurChoisie()
        Fenêtre.rtfZoneTexte.Text = "un deux"
        Fenêtre.rtfZoneTexte.Select(0, 2)
        Fenêtre.dlgCouleur.Color = Color.Red
        Répondre(Fermer(DialogResult.OK))
        Fenêtre.miCouleur.PerformClick()
        ' ToArgb compares only the color value, because Color equality also compares whether the
        ' color is named.
        Assert.Equal(Color.Red.ToArgb(), Fenêtre.rtfZoneTexte.SelectionColor.ToArgb())
    End Sub
End Class
