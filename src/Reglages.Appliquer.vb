' When the settings form closes, its control values are copied into shared fields on Form1 and
' saved with SaveSetting under the "gxname"/"nor" section, one key per setting. FormClosed is the
' only path into the apply step, and Button1 just closes the form. Some values are rescaled on the
' way: percentages become fractions, inches become centimetres, and trackbar positions become
' offsets. Colours and fonts are saved from Form1's current values rather than from controls here,
' and the colours are reapplied to Form1's text boxes.
Option Explicit On
Partial Public Class Reglages
    Inherits System.Windows.Forms.Form

    Private Sub Reglages_ForeColorChanged(sender As Object, e As EventArgs) Handles Me.ForeColorChanged

    End Sub

    Private Sub Reglages_FormClosed(sender As Object, e As FormClosedEventArgs) Handles Me.FormClosed
        ' Applying on FormClosed means every way of closing the form, including the window's close
        ' box, commits the changes; nothing here discards them.
        Appliquer_Changements()

    End Sub

    Private Sub Appliquer_Changements()
        Form1.TAILLECODEBARRE = ComboTaille.SelectedIndex
        SaveSetting("gxname", "nor", "TCB", Form1.TAILLECODEBARRE)
        Form1.NBCODE_BARRES = ListNbCodeBarres.Value
        SaveSetting("gxname", "nor", "NBCB", Form1.NBCODE_BARRES)
        ' Writes the count back into Form1's own control so it shows the same value as the stored
        ' setting.
        Form1.ListNbCodeBarres.Value = Form1.NBCODE_BARRES

        If CheckBoxLimiter.Checked = False Then
            Form1.LIMITERNBCOLONNES = 0
            SaveSetting("gxname", "nor", "LIM", "0")
            ' With no limit, 99999 stands in as the column count, and NBM is left untouched so the
            ' last saved limit stays in storage.
            Form1.NBCOLONNES = 99999
        Else
            Form1.LIMITERNBCOLONNES = 1
            SaveSetting("gxname", "nor", "LIM", "1")
            Form1.NBCOLONNES = ListNbColonnes.Value
            SaveSetting("gxname", "nor", "NBM", Form1.NBCOLONNES)
        End If

        If CheckBoxCadre.Checked = True Then
            Form1.CADRE_AUTOUR = "1"
            SaveSetting("gxname", "nor", "CAU", "1")
        Else
            Form1.CADRE_AUTOUR = "0"
            SaveSetting("gxname", "nor", "CAU", "0")
        End If

        ' The percentage is saved as entered but held as a fraction, e.g. 85 is saved as "85" and
        ' used as 0.85.
        Form1.COEFCADREX = NumericCoefCadreX.Value / 100
        SaveSetting("gxname", "nor", "CAX", NumericCoefCadreX.Value.ToString())
        Form1.COEFCADREY = NumericCoefCadreY.Value / 100
        SaveSetting("gxname", "nor", "CAY", NumericCoefCadreY.Value.ToString())

        If RadioButtonPortrait.Checked = True Then
            Form1.FORMAT_PORTRAIT = True
            SaveSetting("gxname", "nor", "ORI", "1")

        Else
            Form1.FORMAT_PORTRAIT = False
            SaveSetting("gxname", "nor", "ORI", "0")
        End If

        ' Dimensions are saved times 100 and rounded, in whichever unit is shown when the form
        ' closes, e.g. 21.5 is saved as 2150.
        SaveSetting("gxname", "nor", "HPA", Math.Round(ListHauteurPage.Value * 100))
        SaveSetting("gxname", "nor", "LPA", Math.Round(ListLargeurPage.Value * 100))

        ' The inch bounds are the centimetre bounds divided by 2.54, and the inch branch
        ' multiplies by 2.54, so Form1 always holds centimetres, e.g. 8.5 in becomes 21.59.
        If RBcm.Checked = True Then
            ListLargeurPage.Maximum = 800
            ListLargeurPage.Minimum = 0.5D
            ListHauteurPage.Maximum = 800
            ListHauteurPage.Minimum = 0.5D
            Form1.INCHES = False
            SaveSetting("gxname", "nor", "INCH", "0")
            Form1.HAUTEUR_PAGE = ListHauteurPage.Value
            Form1.LARGEUR_PAGE = ListLargeurPage.Value
        Else
            Form1.INCHES = True
            ListLargeurPage.Maximum = 314.96062992126D
            ListLargeurPage.Minimum = 0.196850393700787D
            ListHauteurPage.Maximum = 314.96062992126D
            ListHauteurPage.Minimum = 0.196850393700787D
            SaveSetting("gxname", "nor", "INCH", "1")
            Form1.HAUTEUR_PAGE = ListHauteurPage.Value * 2.54
            Form1.LARGEUR_PAGE = ListLargeurPage.Value * 2.54

        End If

        Form1.IMPRIMANTE = cboPrinter.Text
        SaveSetting("gxname", "nor", "IM", cboPrinter.Text)

        ' Indices 0 to 2 map to -4 to -2; any other index, including -1 when nothing is selected,
        ' falls back to -3.
        Form1.QUALITE_IMPRESSION = ComboPrintResolution.SelectedIndex - 4

        If Form1.QUALITE_IMPRESSION < -4 Or Form1.QUALITE_IMPRESSION > -2 Then
            Form1.QUALITE_IMPRESSION = -3

        End If
        SaveSetting("gxname", "nor", "QI", Form1.QUALITE_IMPRESSION.ToString)

        SaveSetting("gxname", "nor", "COUC", Form1.COULEUR_CODE_BARRE)
        SaveSetting("gxname", "nor", "COUT", Form1.COULEUR_TITRE)
        SaveSetting("gxname", "nor", "COUM", Form1.COULEUR_COMMENTAIRE)

        Form1.RichTextBox1.ForeColor = Color.FromArgb(Form1.COULEUR_CODE_BARRE)
        Form1.TextBox_CodeDessous.ForeColor = Color.FromArgb(Form1.COULEUR_CODE_BARRE)
        Form1.TxtTitre.ForeColor = Color.FromArgb(Form1.COULEUR_TITRE)
        Form1.TxtCommentaire.ForeColor = Color.FromArgb(Form1.COULEUR_COMMENTAIRE)
        Form1.ESPACE_ENTRE_CADRES = Me.TrackBarEspaceVertical.Value
        SaveSetting("gxname", "nor", "ESPV-NEW", Form1.ESPACE_ENTRE_CADRES)
        ' Trackbar steps are tenths, e.g. position 15 gives 1.5.
        Form1.ESPACETITRE = Me.TrackBarEspaceTitre.Value / 10
        SaveSetting("gxname", "nor", "ESPT", Form1.ESPACETITRE)
        ' The scale is inverted: position 0 gives 32 and position 32 gives 0.
        Form1.ESPACECOMMENTAIRE = 32 - TrackBarComment.Value
        SaveSetting("gxname", "nor", "ESPC", Form1.ESPACECOMMENTAIRE)
        ' The vertical offset is doubled and negated (position 3 gives -6), while the horizontal
        ' offset is only doubled.
        Form1.DECALAGE_VERTICAL = -TrackBarDecalVertical.Value * 2
        SaveSetting("gxname", "nor", "DCV", Form1.DECALAGE_VERTICAL)
        Form1.DECALAGE_HORIZONTAL = TrackBarDecalHorizontal.Value * 2
        SaveSetting("gxname", "nor", "DCH", Form1.DECALAGE_HORIZONTAL)

        SaveSetting("gxname", "nor", "FONTT", Form1.FONT_TITRE)
        SaveSetting("gxname", "nor", "FONTC", Form1.FONT_COMMENTAIRE)
        SaveSetting("gxname", "nor", "FONTST", Form1.FONT_SIZE_TITRE)
        SaveSetting("gxname", "nor", "FONTSC", Form1.FONT_SIZE_COMMENTAIRE)
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        ' Closing raises FormClosed, which applies and saves the settings.
        Close()
    End Sub
End Class
