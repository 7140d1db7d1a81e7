' Loads the settings dialog's controls from stored values and lets the user edit colours, fonts,
' layout defaults and the label sheet choice. The load handler reads each value with GetSetting
' under "gxname"/"nor", falls back to a default when none is stored, and also copies shared values
' kept on Form1 (colours, fonts, print quality, printer). The colour and font handlers write the
' user's choice straight back to those Form1 fields. Preview and restore-defaults work on the same
' controls and fields.
Imports System.Drawing.Printing
Partial Public Class Reglages
    Inherits System.Windows.Forms.Form

    Private Sub Reglages_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' DEMARRAGE stays True while controls are filled from stored values and is cleared only as
        ' the last step, so it marks the loading phase for any code that tests it.
        DEMARRAGE = True

        ' Each opening shows the selected tab's page alone: under Mono, the page shown at the
        ' last closing stays in front of a tab selected while the dialog was closed.
        For Each Page As TabPage In TabControl1.TabPages
            If Page IsNot TabControl1.SelectedTab Then Page.Hide()
        Next

        ToolTip1.IsBalloon = True

        ToolTip1.UseAnimation = True
        ' Delays are in milliseconds: a tooltip stays up 20 s and appears after half a second.
        ToolTip1.AutoPopDelay = 20000
        ToolTip1.InitialDelay = 500
        ToolTip1.ReshowDelay = 500

        ' The apply button is disabled again at the end of loading, so changes caused by the
        ' loading itself leave it disabled.
        ButtonAppliquerReglages.Enabled = True

        ' Val turns the stored string into the combo index; with nothing stored, "2" selects the
        ' third entry.
        ComboTaille.SelectedIndex = Val(GetSetting("gxname", "nor", "TCB", "2"))

        ListNbCodeBarres.Value = Val(GetSetting("gxname", "nor", "NBCB", "12"))
        ' The roll label count starts equal to the barcode count, 12 by default.
        NbEtiquettesRouleau.Value = ListNbCodeBarres.Value

        ' Only the exact string "0" leaves the limit unchecked; any other stored value checks it
        ' and enables the column count.
        If GetSetting("gxname", "nor", "LIM", "0") = "0" Then
            CheckBoxLimiter.Checked = False
            ListNbColonnes.Enabled = False
        Else
            CheckBoxLimiter.Checked = True
            ListNbColonnes.Enabled = True
        End If

        ' The column count must be loaded after CheckBoxLimiter, because checking that box runs
        ' CheckBoxLimiter_CheckedChanged, which resets the count to 2; this line overwrites that
        ' reset with the stored value.
        ListNbColonnes.Value = Val(GetSetting("gxname", "nor", "NBM", "2"))

        If GetSetting("gxname", "nor", "CAU", "0") = "0" Then
            CheckBoxCadre.Checked = False
        Else
            CheckBoxCadre.Checked = True
        End If


        NumericCoefCadreX.Value = Val(GetSetting("gxname", "nor", "CAX", "100"))
        NumericCoefCadreY.Value = Val(GetSetting("gxname", "nor", "CAY", "100"))

        ' Only "1" selects portrait; any other stored value selects landscape. Each radio button's
        ' handler shows its matching picture box.
        If GetSetting("gxname", "nor", "ORI", "1") = "1" Then
            RadioButtonPortrait.Checked = True
        Else
            RadioButtonPaysage.Checked = True
        End If

        ' Page bounds are 0.5 to 800 in centimetres; in inches they are divided by 2.54, giving
        ' about 0.197 to 314.96.
        If Form1.INCHES = False Then
            ListLargeurPage.Maximum = 800
            ListLargeurPage.Minimum = 0.5
            ListHauteurPage.Maximum = 800
            ListHauteurPage.Minimum = 0.5
            RBcm.Checked = True
            RbInches.Checked = False
        Else
            ListLargeurPage.Maximum = 800 / 2.54 'inch
            ListLargeurPage.Minimum = 0.5 / 2.54
            ListHauteurPage.Maximum = 800 / 2.54
            ListHauteurPage.Minimum = 0.5 / 2.54
            RbInches.Checked = True
            RBcm.Checked = False
        End If

        ' Label bounds copy the page bounds before any value is assigned, because a NumericUpDown
        ' throws when given a value outside Minimum..Maximum.
        NumericLargeurEtiquette.Minimum = ListLargeurPage.Minimum
        NumericHauteurEtiquette.Minimum = ListHauteurPage.Minimum
        NumericLargeurEtiquette.Maximum = ListLargeurPage.Maximum
        NumericHauteurEtiquette.Maximum = ListHauteurPage.Maximum

        ' Sizes are stored in hundredths: "2100" gives 21 and "2970" gives 29.7. Here the same
        ' division is used in both unit modes.
        ListLargeurPage.Value = Val(GetSetting("gxname", "nor", "LPA", "2100")) / 100
        ListHauteurPage.Value = Val(GetSetting("gxname", "nor", "HPA", "2970")) / 100
        ' Label size starts equal to page size; ReduireEtiquette runs only after both page and
        ' label values are in place.
        NumericLargeurEtiquette.Value = ListLargeurPage.Value
        NumericHauteurEtiquette.Value = ListHauteurPage.Value

        ReduireEtiquette()

        Try
            ' The stored quality is shifted by 4 to form the combo index, so -4 selects the first
            ' entry. An index outside the list throws, and the message replaces the selection.
            ComboPrintResolution.SelectedIndex = Form1.QUALITE_IMPRESSION + 4
        Catch ex As Exception
            MessageBox.Show("Incorrect resolution value")
        End Try


        Dim strdefaultprinter As String
        ' The printer list is built only while the combo is empty, so reopening the same dialog
        ' adds no duplicates and keeps the current selection.
        If cboPrinter.Items.Count = 0 Then
            ' populate the printer combo box with all
            'printer names
            For Each strPrinter As String In Printing.PrinterSettings.InstalledPrinters
                cboPrinter.Items.Add(strPrinter)
            Next

            ' A new PrintDocument starts on the system default printer, so its settings give that
            ' printer's name. It is disposed right after.
            Dim objPrintDoc As New System.Drawing.Printing.PrintDocument

            ' get the strdefaultprinter printer name

            strdefaultprinter = objPrintDoc.PrinterSettings.PrinterName

            ' release resources used by objPrintDoc

            objPrintDoc.Dispose()

            ' select the saved printer in the combo box
            If cboPrinter.Items.Count > 0 Then
                For i = 0 To cboPrinter.Items.Count - 1
                    ' Items are compared with Form1.IMPRIMANTE. If none match, nothing is
                    ' selected. If several match, the last one wins.
                    If cboPrinter.Items(i) = Form1.IMPRIMANTE Then cboPrinter.SelectedIndex = i
                Next
            End If
        End If

        ' The colour fields hold ARGB integers as text, converted back to Integer for
        ' Color.FromArgb.
        PictureBoxCouleurCodeBarre.BackColor = Color.FromArgb(Form1.COULEUR_CODE_BARRE)
        PictureBoxCouleurTitre.BackColor = Color.FromArgb(Form1.COULEUR_TITRE)
        PictureBoxCouleurCommentaire.BackColor = Color.FromArgb(Form1.COULEUR_COMMENTAIRE)

        ' A stored value outside the track bar's range throws here, since no handler guards this
        ' line.
        TrackBarEspaceVertical.Value = Val(GetSetting("gxname", "nor", "ESPV-NEW", "50"))
        Try
            ' ESPT is stored as a decimal with either separator: the default "1,3" parses to 1.3,
            ' times 10 gives 13. A value out of range is ignored, leaving the bar unchanged.
            TrackBarEspaceTitre.Value = ConvertStringToDouble(GetSetting("gxname", "nor", "ESPT", "1,3")) * 10
        Catch ex As Exception
        End Try

        'See Form1
        TrackBarComment.Value = 32 - Val(GetSetting("gxname", "nor", "ESPC", "0"))
        ' DCV is negated and halved: a stored 10 sets -5. DCH is only halved, so 10 sets 5.
        TrackBarDecalVertical.Value = -Val(GetSetting("gxname", "nor", "DCV", "0")) * 0.5
        TrackBarDecalHorizontal.Value = Val(GetSetting("gxname", "nor", "DCH", "0")) * 0.5


        Try
            ' The sample box caps the size at 30 points. If the font can't be built, for example
            ' when the size is zero or negative, Arial 11 is used instead.
            TextBoxPoliceTitre.Font = New Font(Form1.FONT_TITRE, Math.Min(Form1.FONT_SIZE_TITRE, 30), FontStyle.Regular)
        Catch ex As Exception
            TextBoxPoliceTitre.Font = New Font("arial", 11, FontStyle.Regular)
        End Try


        Try
            TextBoxPoliceCommentaire.Font = New Font(Form1.FONT_COMMENTAIRE, Math.Min(Form1.FONT_SIZE_COMMENTAIRE, 30), FontStyle.Regular)
        Catch ex As Exception
            TextBoxPoliceCommentaire.Font = New Font("arial", 11, FontStyle.Regular)
        End Try


        ' FRMT picks the sheet family and PLA the layout within it. Unknown or empty values match
        ' no Case and leave the radio buttons unchanged. "A5" ignores PLA, and "ROL" selects
        ' nothing.
        Select Case GetSetting("gxname", "nor", "FRMT", "")
            ''*A4*

            Case "A4"

                Select Case GetSetting("gxname", "nor", "PLA", "")

                    Case "ROU"
                        RdButton_Rouleau.Checked = True


                    Case "3x4"
                        RdButton_3x4_A5.Checked = True

                    Case "3x7"
                        RdButton_3x7_A4.Checked = True

                    Case "3x8"
                        RdButton_3x8_A4.Checked = True

                    Case "3x9"
                        RdButton_3x9_A4.Checked = True

                    Case "4x9"
                        RdButton_4x9_A4.Checked = True


                    Case "2x7"
                        RdButton_2x7_A4.Checked = True

                    Case "2x6"
                        RdButton_2x6_A4.Checked = True

                    Case "5x13"
                        RdButton_5x13_A4.Checked = True

                End Select

                '*A5*
            Case "A5"
                RdButton_3x4_A5.Checked = True


                '*US*

                '* Entre 1,1" et 1,2" de haut
                '* 0"5 de large
                '* entre 3/32" et 1/4" d'espace entre 2 rangées
                '* entre 5/8" et 1" d'espace entre 2 colonnes
                '* 600 x étiquettes sur une grande bobine
                '* Largeur de papier : entre 7,8" et 9,5"

            Case "US"
                Select Case GetSetting("gxname", "nor", "PLA", "")

                    Case "5x10"
                        RdButton_5x10_US.Checked = True

                    Case "3x10"
                        RdButton_3x10_US.Checked = True

                    Case "4x8"
                        RdButton_4x8_US.Checked = True

                    Case "2x5"
                        RdButton_2x5_US.Checked = True

                End Select

            Case "ROL"
        End Select

        ' Re-disabled last, after every assignment above has fired its change events.
        ButtonAppliquerReglages.Enabled = False

        DEMARRAGE = False

    End Sub

    ''' <summary>
    ''' Parses a number written with "." or "," by first replacing both with the current culture's
    ''' decimal separator. For "1,3" on a "." culture, the text becomes "1.3" and parses to 1.3.
    ''' Text with both a thousands and a decimal mark, such as "1.234,5", becomes "1.234.5", fails
    ''' to parse and returns 0. Any other unparsable text also returns 0.
    ''' </summary>
    Function ConvertStringToDouble(ByVal NombreString As String) As Double
        'Rend un double à partir de caractères numériques soit avec le signe "." ou ","

        Dim NombreDouble As Double = 0
        ' Formatting 0.5 under the current culture gives "0.5" or "0,5", and the second character
        ' is the separator.
        Dim separatorDecimal As String = 0.5.ToString().Substring(1, 1)

        NombreString = NombreString.Replace(".", separatorDecimal)
        NombreString = NombreString.Replace(",", separatorDecimal)

        Double.TryParse(NombreString, NombreDouble)
        Return NombreDouble


    End Function

    ''' <summary>
    ''' Checking the box always resets the column count to 2. Unchecking only disables it and keeps
    ''' its value.
    ''' </summary>
    Private Sub CheckBoxLimiter_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxLimiter.CheckedChanged
        If CheckBoxLimiter.Checked = True Then
            ListNbColonnes.Enabled = True
            ListNbColonnes.Value = 2
        Else
            ListNbColonnes.Enabled = False
        End If

    End Sub

    Private Sub CheckBoxCadre_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CheckBoxCadre.CheckedChanged

    End Sub

    Private Sub PictureBox2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox2.Click

    End Sub

    ''' <summary>
    ''' Switching between the two radio buttons fires both handlers, so exactly one orientation
    ''' picture stays visible.
    ''' </summary>
    Private Sub RadioButtonPortrait_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonPortrait.CheckedChanged
        PictureBoxPortrait.Visible = RadioButtonPortrait.Checked
    End Sub

    Private Sub RadioButtonPaysage_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RadioButtonPaysage.CheckedChanged
        PictureBoxPaysage.Visible = RadioButtonPaysage.Checked

    End Sub

    Private Sub Reglages_LocationChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.LocationChanged

    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub PictureBoxCouleur_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Form1.COULEUR_CODE_BARRE = ColorDialog1.Color.ToArgb.ToString
            PictureBoxCouleurCodeBarre.BackColor = Color.FromArgb(Form1.COULEUR_CODE_BARRE)
        End If

    End Sub


    Private Sub PictureBoxCouleurTitre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Form1.COULEUR_TITRE = ColorDialog1.Color.ToArgb.ToString
            PictureBoxCouleurTitre.BackColor = Color.FromArgb(Form1.COULEUR_TITRE)
        End If

    End Sub

    Private Sub PictureBoxCouleurCommentaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Form1.COULEUR_COMMENTAIRE = ColorDialog1.Color.ToArgb.ToString
            PictureBoxCouleurCommentaire.BackColor = Color.FromArgb(Form1.COULEUR_COMMENTAIRE)
        End If

    End Sub

    Private Sub TrackBarEspaceCommentaire_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)
    End Sub

    ''' <summary>
    ''' The dialog opens with the current title font. Only name and size are kept from the choice,
    ''' so any style picked is dropped. Unlike loading, this does not cap the sample size at 30.
    ''' </summary>
    Private Sub ButtonPoliceTitre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPoliceTitre.Click

        FontDialog1.Font = New Font(Form1.FONT_TITRE, Form1.FONT_SIZE_TITRE, FontStyle.Regular)


        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Form1.FONT_TITRE = FontDialog1.Font.Name
            Form1.FONT_SIZE_TITRE = FontDialog1.Font.Size
            TextBoxPoliceTitre.Font = New Font(Form1.FONT_TITRE, Form1.FONT_SIZE_TITRE, FontStyle.Regular)
        End If

    End Sub

    Private Sub ButtonPoliceCommentaire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonPoliceCommentaire.Click

        FontDialog1.Font = New Font(Form1.FONT_COMMENTAIRE, Form1.FONT_SIZE_COMMENTAIRE, FontStyle.Regular)

        If FontDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Form1.FONT_COMMENTAIRE = FontDialog1.Font.Name
            Form1.FONT_SIZE_COMMENTAIRE = FontDialog1.Font.Size
            TextBoxPoliceCommentaire.Font = New Font(Form1.FONT_COMMENTAIRE, Form1.FONT_SIZE_COMMENTAIRE, FontStyle.Regular)
        End If

    End Sub

    ''' <summary>
    ''' Applies the changes, then previews with placeholder code, title and comment wherever the
    ''' main form's fields are empty. Afterwards it restores the saved combo text and clears only
    ''' the fields that were filled here.
    ''' </summary>
    Private Sub Button3_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click

        Dim NomTmp As String
        Dim BlancCode As Boolean = False
        Dim BlancTitre As Boolean = False
        Dim BlancComm As Boolean = False

        ' Changes are applied before any placeholder goes in.
        Appliquer_Changements()

        NomTmp = Form1.Combo_Code.Text

        If Form1.RichTextBox1.Text = "" Then
            BlancCode = True
            ' Do...Until runs the random-code handler at least once and repeats until Combo_Code
            ' text is under 15 characters.
            Do
                Form1.ButtonCodeAleatoire_Click(Form1.ButtonCodeAleatoire, EventArgs.Empty)
            Loop Until Form1.Combo_Code.Text.Length < 15
        End If

        If Form1.TxtTitre.Text = "" Then
            BlancTitre = True
            Form1.TxtTitre.Text = "Title"
        End If

        If Form1.TxtCommentaire.Text = "" Then
            BlancComm = True
            Form1.TxtCommentaire.Text = "Comment"
        End If

        ' Previews while the placeholders are in place.
        Form1.Apercu()
        ' The combo text saved before any change is restored after the preview.
        Form1.Combo_Code.Text = NomTmp

        If BlancCode = True Then
            Form1.RichTextBox1.Text = ""
        End If
        If BlancTitre = True Then
            Form1.TxtTitre.Text = ""
        End If
        If BlancComm = True Then
            Form1.TxtCommentaire.Text = ""
        End If

    End Sub

    ''' <summary>
    ''' Restores defaults only after a Yes answer. It resets the controls and Form1's colour and
    ''' font fields but stores nothing itself. Size, barcode count, printer, resolution and sheet
    ''' choice keep their values.
    ''' </summary>
    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click

        Dim reply As DialogResult
        reply = MessageBox.Show("Do you want to restore the default values? ", "Restore the default values.", _
                                         MessageBoxButtons.YesNo, _
                                         MessageBoxIcon.Question, _
                                         MessageBoxDefaultButton.Button1)

        If reply = Windows.Forms.DialogResult.No Then
            Exit Sub
        End If


        CheckBoxLimiter.Checked = False
        ListNbColonnes.Enabled = False
        ListNbColonnes.Value = 2
        CheckBoxCadre.Checked = False
        NumericCoefCadreX.Value = 100
        NumericCoefCadreY.Value = 100
        RadioButtonPortrait.Checked = True

        ' A4 portrait, 21 × 29.7 cm. In inches this is about 8.27 × 11.69, matching the stored
        ' defaults "2100" and "2970".
        If Form1.INCHES = True Then
            ListLargeurPage.Value = 21 / 2.54
            ListHauteurPage.Value = 29.7 / 2.54
        Else
            ListLargeurPage.Value = 21
            ListHauteurPage.Value = 29.7
        End If

        ' The value -16777216 is the ARGB integer of opaque Color.Black, which matches the
        ' swatches set just below.
        Form1.COULEUR_CODE_BARRE = "-16777216"
        Form1.COULEUR_TITRE = "-16777216"
        Form1.COULEUR_COMMENTAIRE = "-16777216"
        PictureBoxCouleurCodeBarre.BackColor = Color.Black
        PictureBoxCouleurTitre.BackColor = Color.Black
        PictureBoxCouleurCommentaire.BackColor = Color.Black
        TrackBarEspaceVertical.Value = 50
        ' 13 matches the load default "1,3" × 10, and 32 matches the comment bar's load value when
        ' ESPC is 0.
        TrackBarEspaceTitre.Value = 13
        TrackBarComment.Value = 32
        TrackBarDecalVertical.Value = 0
        TrackBarDecalHorizontal.Value = 0
        Form1.FONT_TITRE = "arial"
        Form1.FONT_SIZE_TITRE = 11
        Form1.FONT_COMMENTAIRE = "arial"
        Form1.FONT_SIZE_COMMENTAIRE = 11
        TextBoxPoliceTitre.Font = New Font("arial", 11, FontStyle.Regular)
        TextBoxPoliceCommentaire.Font = New Font("arial", 11, FontStyle.Regular)

    End Sub

    ''' <summary>
    ''' Opens the help topic for the selected tab, matched by the tab's Name. A tab with any other
    ''' name opens no help.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        If TabControl1.SelectedTab.Name = "TabReglages" Then
            Help.ShowHelp(Me, "BarcodeExpressHelp.chm", HelpNavigator.Topic, "html/OptionsRéglages.htm")
        End If

        If TabControl1.SelectedTab.Name = "TabImpression" Then
            Help.ShowHelp(Me, "BarcodeExpressHelp.chm", HelpNavigator.Topic, "html/OptionsImpression.htm")
        End If

        If TabControl1.SelectedTab.Name = "TabPlanches" Then
            Help.ShowHelp(Me, "BarcodeExpressHelp.chm", HelpNavigator.Topic, "html/OptionsPlanches.htm")
        End If


    End Sub

    ''' <summary>
    ''' ColorDialog1 is shared by all three colour swatches and keeps its last colour, so it opens
    ''' on whichever colour was chosen most recently.
    ''' </summary>
    Private Sub PictureBoxCouleurTitre_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxCouleurTitre.Click

        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Form1.COULEUR_TITRE = ColorDialog1.Color.ToArgb.ToString
            PictureBoxCouleurTitre.BackColor = Color.FromArgb(Form1.COULEUR_TITRE)
        End If

    End Sub

    ''' <summary>
    ''' The chosen colour is stored as ARGB text on Form1 and then converted back for the swatch.
    ''' Cancel changes nothing.
    ''' </summary>
    Private Sub PictureBoxCouleurCodeBarre_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxCouleurCodeBarre.Click

        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Form1.COULEUR_CODE_BARRE = ColorDialog1.Color.ToArgb.ToString
            PictureBoxCouleurCodeBarre.BackColor = Color.FromArgb(Form1.COULEUR_CODE_BARRE)
        End If

    End Sub

    ''' <summary>
    ''' Works the same way as the title and barcode swatches, but targets the comment colour.
    ''' </summary>
    Private Sub PictureBoxCouleurCommentaire_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBoxCouleurCommentaire.Click

        If ColorDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Form1.COULEUR_COMMENTAIRE = ColorDialog1.Color.ToArgb.ToString
            PictureBoxCouleurCommentaire.BackColor = Color.FromArgb(Form1.COULEUR_COMMENTAIRE)
        End If

    End Sub

End Class
