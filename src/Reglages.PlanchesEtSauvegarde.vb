' Applies paper-format and label-layout presets to the settings form's controls, and writes those
' control values, with the colours and fonts held on Form1, to a line-based .sav text file and
' reads them back. The apply handler sets the page size from the chosen format and Form1's unit
' flag. It then copies one layout preset into the label, frame and spacing controls and records
' the format and layout codes through SaveSetting. The save and restore handlers share one field
' order: a header line, 26 value lines, then the marker "new". Restore must read in exactly that
' order. Both file dialogs open in the folder stored under CHRE, and saving updates it.
Imports System.IO

Partial Public Class Reglages
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Each paper-format radio button is tested in its own If, not in an ElseIf chain, so if more
    ''' than one were checked the later block would overwrite the earlier one's values. Within a
    ''' format, a checked layout button copies a full preset and records its code under PLA. If no
    ''' layout button of that format is checked, only the page size and FRMT change.
    ''' </summary>
    Private Sub ButtonAppliquerReglages_Click(sender As System.Object, e As System.EventArgs) Handles ButtonAppliquerReglages.Click

        If (RadioButtonA4.Checked) Then
            SaveSetting("gxname", "nor", "FRMT", "A4")

            ' Page size follows Form1.INCHES, not RbInches. A4 becomes 21 × 29.7 in cm mode and
            ' 8.27 × 11.69 in inches mode.
            If (Form1.INCHES = False) Then
                'si le paramètre d'unité inches n'est pas sélectionné
                ListLargeurPage.Value = 21
                ListHauteurPage.Value = 29.7
            Else
                ListLargeurPage.Value = 8.27
                ListHauteurPage.Value = 11.69
            End If


            'valeurs de configuration 3x7 A4
            'Config "3x7"
            If (RdButton_3x7_A4.Checked) Then
                ' ComboTaille index tracks layout density: 0 for the five-column presets 5x13 and
                ' 5x10, 1 for 4x9 and 3x10, 3 for the two-column 2x6 and 2x5, and 2 for all the
                ' others, including 2x7 and the roll.
                ComboTaille.SelectedIndex = 2
                CheckBoxCadre.Checked = False
                NumericCoefCadreX.Value = 70
                NumericCoefCadreY.Value = 100
                TrackBarDecalVertical.Value = 5
                TrackBarDecalHorizontal.Value = -4

                ' In every fixed preset the total label count is columns × rows of the layout
                ' code. Here 3 × 7 = 21, matching ListNbColonnes = 3 below. Likewise 4x9 gives 36
                ' and 5x13 gives 65.
                ListNbCodeBarres.Value = 21

                ' Vertical spacing shrinks as rows are added with the same columns: 3x7 uses 96,
                ' 3x8 uses 60 and 3x9 uses 30.
                TrackBarEspaceVertical.Value = 96
                TrackBarEspaceTitre.Value = 13 'valeur normale
                TrackBarComment.Value = 32
                CheckBoxLimiter.Checked = True
                ListNbColonnes.Enabled = True
                ListNbColonnes.Value = 3
                RadioButtonPortrait.Checked = True

                SaveSetting("gxname", "nor", "PLA", "3x7")

            End If

            'valeurs de configuration 3x8 A4
            'Config "3x8"
            If (RdButton_3x8_A4.Checked) Then
                ComboTaille.SelectedIndex = 2
                CheckBoxCadre.Checked = False
                NumericCoefCadreX.Value = 70
                NumericCoefCadreY.Value = 100
                TrackBarDecalVertical.Value = 14
                TrackBarDecalHorizontal.Value = -4

                ListNbCodeBarres.Value = 24

                TrackBarEspaceVertical.Value = 60
                TrackBarEspaceTitre.Value = 13 'valeur normale
                TrackBarComment.Value = 32
                CheckBoxLimiter.Checked = True
                ListNbColonnes.Enabled = True
                ListNbColonnes.Value = 3
                RadioButtonPortrait.Checked = True

                SaveSetting("gxname", "nor", "PLA", "3x8")

            End If

            'valeurs de configuration 3x9 A4
            'Config "3x9"
            If (RdButton_3x9_A4.Checked) Then
                ComboTaille.SelectedIndex = 2
                CheckBoxCadre.Checked = False
                NumericCoefCadreX.Value = 75
                NumericCoefCadreY.Value = 100
                TrackBarDecalVertical.Value = 20
                TrackBarDecalHorizontal.Value = -4

                ListNbCodeBarres.Value = 27

                TrackBarEspaceVertical.Value = 30
                TrackBarEspaceTitre.Value = 13 'valeur normale
                TrackBarComment.Value = 32
                CheckBoxLimiter.Checked = True
                ListNbColonnes.Enabled = True
                ListNbColonnes.Value = 3
                RadioButtonPortrait.Checked = True

                SaveSetting("gxname", "nor", "PLA", "3x9")

            End If

            'valeurs de configuration 4x9
            'Config "4x9"
            If (RdButton_4x9_A4.Checked) Then
                ComboTaille.SelectedIndex = 1
                CheckBoxCadre.Checked = False
                NumericCoefCadreX.Value = 76
                NumericCoefCadreY.Value = 100
                TrackBarDecalVertical.Value = 13
                TrackBarDecalHorizontal.Value = -3

                ListNbCodeBarres.Value = 36

                TrackBarEspaceVertical.Value = 40
                TrackBarEspaceTitre.Value = 13 'valeur normale
                TrackBarComment.Value = 32
                CheckBoxLimiter.Checked = True
                ListNbColonnes.Enabled = True
                ListNbColonnes.Value = 4
                RadioButtonPortrait.Checked = True

                SaveSetting("gxname", "nor", "PLA", "4x9")

            End If

            'valeurs de configuration 2x7 A4
            'Config "2x7"
            If (RdButton_2x7_A4.Checked) Then
                ComboTaille.SelectedIndex = 2
                CheckBoxCadre.Checked = False
                NumericCoefCadreX.Value = 100
                NumericCoefCadreY.Value = 100
                TrackBarDecalVertical.Value = 5
                TrackBarDecalHorizontal.Value = -6

                ListNbCodeBarres.Value = 14

                TrackBarEspaceVertical.Value = 96
                TrackBarEspaceTitre.Value = 13 'valeur normale
                TrackBarComment.Value = 32
                CheckBoxLimiter.Checked = True
                ListNbColonnes.Enabled = True
                ListNbColonnes.Value = 2
                RadioButtonPortrait.Checked = True

                SaveSetting("gxname", "nor", "PLA", "2x7")

            End If

            'valeurs de configuration 2x6 A4
            'Config "2x6"
            If (RdButton_2x6_A4.Checked) Then
                ComboTaille.SelectedIndex = 3
                CheckBoxCadre.Checked = False
                NumericCoefCadreX.Value = 100
                NumericCoefCadreY.Value = 100
                TrackBarDecalVertical.Value = 11
                TrackBarDecalHorizontal.Value = -5

                ListNbCodeBarres.Value = 12

                TrackBarEspaceVertical.Value = 78
                TrackBarEspaceTitre.Value = 13 'valeur normale
                TrackBarComment.Value = 32
                CheckBoxLimiter.Checked = True
                ListNbColonnes.Enabled = True
                ListNbColonnes.Value = 2
                RadioButtonPortrait.Checked = True

                SaveSetting("gxname", "nor", "PLA", "2x6")

            End If

            'valeurs de configuration 5x13
            'Config "5x13"
            If (RdButton_5x13_A4.Checked) Then
                ' 5x13 is the only A4 preset that changes title and comment spacing (10 and 33
                ' instead of 13 and 32) and uses an unequal frame coefficient, 80 × 65.
                ComboTaille.SelectedIndex = 0

                CheckBoxCadre.Checked = False
                NumericCoefCadreX.Value = 80
                NumericCoefCadreY.Value = 65

                TrackBarDecalVertical.Value = 14
                TrackBarDecalHorizontal.Value = -7

                ListNbCodeBarres.Value = 65

                TrackBarEspaceVertical.Value = 67
                TrackBarEspaceTitre.Value = 10
                TrackBarComment.Value = 33

                CheckBoxLimiter.Checked = True

                ListNbColonnes.Enabled = True
                ListNbColonnes.Value = 5

                RadioButtonPortrait.Checked = True

                SaveSetting("gxname", "nor", "PLA", "5x13")
            End If

        End If

        If (RadioButtonA5.Checked) Then

            SaveSetting("gxname", "nor", "FRMT", "A5")

            If (Form1.INCHES = False) Then
                'Si le paramétre d'unité inches n'est pas sélectionné
                ListLargeurPage.Value = 14.8
                ListHauteurPage.Value = 21
            Else
                ListLargeurPage.Value = 5.83
                ListHauteurPage.Value = 8.27
            End If

            ' 3x4 on A5 is the only preset that selects landscape. Every other preset selects
            ' portrait, so applying any of them afterwards switches the orientation back.
            If (RdButton_3x4_A5.Checked) Then

                ComboTaille.SelectedIndex = 2
                CheckBoxCadre.Checked = False
                NumericCoefCadreX.Value = 70
                NumericCoefCadreY.Value = 100
                TrackBarDecalVertical.Value = 4
                TrackBarDecalHorizontal.Value = -5

                ListNbCodeBarres.Value = 12

                TrackBarEspaceVertical.Value = 60
                TrackBarEspaceTitre.Value = 12
                TrackBarComment.Value = 32
                CheckBoxLimiter.Checked = True
                ListNbColonnes.Enabled = True
                ListNbColonnes.Value = 3
                ' Portrait is cleared explicitly before Paysage is set, so this preset never
                ' leaves portrait checked.
                RadioButtonPortrait.Checked = False
                RadioButtonPaysage.Checked = True

                SaveSetting("gxname", "nor", "PLA", "3x4")

            End If

        End If


        ' The two US Letter sizes are the same page, since 8.5 × 2.54 = 21.59 and 11 × 2.54 =
        ' 27.94.
        If (RadioButtonUS_Letter.Checked) Then

            SaveSetting("gxname", "nor", "FRMT", "US")

            If (Form1.INCHES = False) Then
                'Si le paramétre d'unité inches n'est pas sélectionné
                ListLargeurPage.Value = 21.59
                ListHauteurPage.Value = 27.94
            Else
                ListLargeurPage.Value = 8.5
                ListHauteurPage.Value = 11
            End If


            '8.5x11

            If (RdButton_5x10_US.Checked) Then

                ComboTaille.SelectedIndex = 0

                CheckBoxCadre.Checked = False
                NumericCoefCadreX.Value = 80
                NumericCoefCadreY.Value = 90
                TrackBarDecalVertical.Value = 3
                TrackBarDecalHorizontal.Value = 0
                ListNbCodeBarres.Value = 50
                TrackBarEspaceVertical.Value = 61
                TrackBarEspaceTitre.Value = 10
                TrackBarComment.Value = 34
                CheckBoxLimiter.Checked = True
                ListNbColonnes.Enabled = True
                ListNbColonnes.Value = 5
                RadioButtonPortrait.Checked = True

                SaveSetting("gxname", "nor", "PLA", "5x10")

            End If

            If (RdButton_3x10_US.Checked) Then

                ComboTaille.SelectedIndex = 1

                CheckBoxCadre.Checked = False
                NumericCoefCadreX.Value = 80
                NumericCoefCadreY.Value = 90
                TrackBarDecalVertical.Value = 5
                TrackBarDecalHorizontal.Value = 0
                ListNbCodeBarres.Value = 30
                TrackBarEspaceVertical.Value = 24
                TrackBarEspaceTitre.Value = 10
                TrackBarComment.Value = 32
                CheckBoxLimiter.Checked = True
                ListNbColonnes.Enabled = True
                ListNbColonnes.Value = 3
                RadioButtonPortrait.Checked = True

                SaveSetting("gxname", "nor", "PLA", "3x10")

            End If

            If (RdButton_4x8_US.Checked) Then

                ComboTaille.SelectedIndex = 2

                CheckBoxCadre.Checked = False
                NumericCoefCadreX.Value = 50
                NumericCoefCadreY.Value = 100
                TrackBarDecalVertical.Value = 2
                TrackBarDecalHorizontal.Value = -4
                ListNbCodeBarres.Value = 32
                TrackBarEspaceVertical.Value = 32
                TrackBarEspaceTitre.Value = 13 'valeur normale
                TrackBarComment.Value = 32

                CheckBoxLimiter.Checked = True
                ListNbColonnes.Enabled = True
                ListNbColonnes.Value = 4
                RadioButtonPortrait.Checked = True

                SaveSetting("gxname", "nor", "PLA", "4x8")

            End If

            If (RdButton_2x5_US.Checked) Then

                ComboTaille.SelectedIndex = 3
                CheckBoxCadre.Checked = False
                NumericCoefCadreX.Value = 100
                NumericCoefCadreY.Value = 100
                ' 2x5 is the only preset with a negative vertical offset and a positive horizontal
                ' one, -5 and 6.
                TrackBarDecalVertical.Value = -5
                TrackBarDecalHorizontal.Value = 6
                ListNbCodeBarres.Value = 10
                TrackBarEspaceVertical.Value = 120
                TrackBarEspaceTitre.Value = 13
                TrackBarComment.Value = 32
                CheckBoxLimiter.Checked = True
                ListNbColonnes.Enabled = True
                ListNbColonnes.Value = 2
                RadioButtonPortrait.Checked = True

                SaveSetting("gxname", "nor", "PLA", "2x5")

            End If

        End If

        ' For a roll the page is exactly one label: width and height come from the label size
        ' controls, with one column. The label count comes from NbEtiquettesRouleau instead of a
        ' columns × rows product.
        If (RdButton_Rouleau.Checked) Then

            SaveSetting("gxname", "nor", "FRMT", "ROL")

            ListLargeurPage.Value = NumericLargeurEtiquette.Value
            ListHauteurPage.Value = NumericHauteurEtiquette.Value

            ListNbCodeBarres.Value = NbEtiquettesRouleau.Value

            If (RdButton_Rouleau.Checked) Then

                ComboTaille.SelectedIndex = 2
                CheckBoxCadre.Checked = False
                NumericCoefCadreX.Value = 100
                NumericCoefCadreY.Value = 100
                TrackBarDecalVertical.Value = 0
                TrackBarDecalHorizontal.Value = 0

                TrackBarEspaceVertical.Value = 50
                TrackBarEspaceTitre.Value = 13 'valeur normale
                TrackBarComment.Value = 32
                CheckBoxLimiter.Checked = True
                ListNbColonnes.Enabled = True
                ListNbColonnes.Value = 1
                RadioButtonPortrait.Checked = True

                SaveSetting("gxname", "nor", "PLA", "ROU")

                ' Label height and width are stored as whole hundredths, so 3.5 becomes "350".
                ' Math.Round on a Decimal rounds halves to even, so 0.125 × 100 = 12.5 is stored
                ' as "12".
                SaveSetting("gxname", "nor", "HPA-E", CStr(Math.Round(NumericHauteurEtiquette.Value * 100)))
                SaveSetting("gxname", "nor", "LPA-E", CStr(Math.Round(NumericLargeurEtiquette.Value * 100)))

            End If

        End If

        ' The apply button is greyed out once the preset has been written, so further clicks do
        ' nothing until it is enabled again.
        ButtonAppliquerReglages.Enabled = False

    End Sub

    'Sauvegarde de la configuration
    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click

        ' Writes one item per line, in exactly the order the restore handler reads them. Adding,
        ' removing or moving a line here must be mirrored there, or every later field lands in the
        ' wrong control.
        Dim Stream As StreamWriter
        Dim initial As String
        Dim FolderInit As String
        Dim objSaveFileDialog = New SaveFileDialog()

        objSaveFileDialog.Filter = _
            "Backup settings (*.sav)|*.sav"

        objSaveFileDialog.FilterIndex = 2
        objSaveFileDialog.Title = "Save as"

        FolderInit = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        ' The last backup folder is kept under CHRE. The Documents folder is used only when
        ' nothing has been stored there yet.
        initial = GetSetting("gxname", "nor", "CHRE", FolderInit)

        objSaveFileDialog.InitialDirectory = initial

        If objSaveFileDialog.ShowDialog( _
        ) = System.Windows.Forms.DialogResult.OK Then

            ' File.CreateText creates the file, or replaces an existing one, and writes UTF-8
            ' text.
            Stream = File.CreateText(objSaveFileDialog.FileName)

            ' The restore handler checks this header and refuses any file whose first line
            ' differs.
            Stream.WriteLine("code-barres-express")

            Stream.WriteLine(ComboTaille.SelectedIndex.ToString)
            Stream.WriteLine(CheckBoxLimiter.Checked.ToString)
            Stream.WriteLine(ListNbColonnes.Enabled.ToString)
            Stream.WriteLine(ListNbColonnes.Value.ToString)
            Stream.WriteLine(CheckBoxCadre.Checked.ToString)

            Stream.WriteLine(NumericCoefCadreX.Value.ToString)
            Stream.WriteLine(NumericCoefCadreY.Value.ToString)

            Stream.WriteLine(RadioButtonPortrait.Checked.ToString)

            ' Page size is written in whichever unit is active. The unit follows later (RbInches),
            ' so restore can set matching limits before it assigns these two values.
            Stream.WriteLine(ListLargeurPage.Value.ToString)
            Stream.WriteLine(ListHauteurPage.Value.ToString)

            ' Colours and font settings are written as Form1 holds them, not read back from the
            ' preview controls on this form.
            Stream.WriteLine(Form1.COULEUR_CODE_BARRE)
            Stream.WriteLine(Form1.COULEUR_TITRE)
            Stream.WriteLine(Form1.COULEUR_COMMENTAIRE)

            Stream.WriteLine(TrackBarEspaceVertical.Value.ToString)
            Stream.WriteLine(TrackBarEspaceTitre.Value.ToString)
            Stream.WriteLine(TrackBarComment.Value.ToString)
            Stream.WriteLine(TrackBarDecalVertical.Value.ToString)
            Stream.WriteLine(TrackBarDecalHorizontal.Value.ToString)

            Stream.WriteLine(Form1.FONT_TITRE)
            Stream.WriteLine(Form1.FONT_SIZE_TITRE.ToString)
            Stream.WriteLine(Form1.FONT_COMMENTAIRE)
            Stream.WriteLine(Form1.FONT_SIZE_COMMENTAIRE)

            Stream.WriteLine(ListNbCodeBarres.Value.ToString)

            Stream.WriteLine(cboPrinter.Text)
            Stream.WriteLine(ComboPrintResolution.Text)
            Stream.WriteLine(RbInches.Checked.ToString)

            ' Restore checks for this trailing marker. When it is present, the vertical spacing
            ' written above is used as it is instead of being doubled.
            Stream.WriteLine("new")

            Stream.Close()

            ' The folder is remembered only after the file has been written and closed. A
            ' cancelled dialog leaves CHRE unchanged.
            SaveSetting("gxname", "nor", "CHRE", Path.GetDirectoryName(objSaveFileDialog.FileName))

        End If

    End Sub
    'Restitution de la configuration
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click

        ' Every ReadLine below runs before the assignment that might throw. A value rejected by a
        ' control's range is skipped, but its line is still consumed, so the following fields stay
        ' aligned with the save order.
        Dim Stream As StreamReader
        Dim initial, FolderInit As String
        Dim ChaineFrom24Vers50 As String

        Dim objOpenFileDialog = New OpenFileDialog()
        FolderInit = System.Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments)
        initial = GetSetting("gxname", "nor", "CHRE", FolderInit)
        objOpenFileDialog.InitialDirectory = initial

        With objOpenFileDialog
            .RestoreDirectory = False
            .FileName = ""
            .Title = "Restore a backup file"
            .Filter = "backup file|*.sav"
            .Multiselect = False
            .CheckFileExists = True
            .ValidateNames = True
            .AddExtension = True
        End With

        If objOpenFileDialog.ShowDialog() = DialogResult.OK Then

            Stream = File.OpenText(objOpenFileDialog.FileName)

            Dim ligne As String = Stream.ReadLine()
            ' Only an exact first-line match is accepted. Any other file is closed and nothing on
            ' the form is changed.
            If ligne <> "code-barres-express" Then
                MsgBox("Unable to open file, file format is incorrect")
                Stream.Close()
                Exit Sub
            End If

            ' Val reads the leading number and gives 0 for text that does not start with one. An
            ' index past the combo's items throws, is ignored, and the current selection stays.
            Dim IndexTaille As Integer = Val(Stream.ReadLine())
            Try
                ComboTaille.SelectedIndex = IndexTaille
            Catch ex As Exception
            End Try
            ' Booleans are compared with the exact text "True" that Boolean.ToString writes. Any
            ' other text, including a missing line, reads as False.
            CheckBoxLimiter.Checked = (Stream.ReadLine() = "True") 'EnableLimit
            ListNbColonnes.Enabled = (Stream.ReadLine() = "True")
            Try
                ListNbColonnes.Value = Val(Stream.ReadLine())
            Catch ex As Exception
            End Try
            CheckBoxCadre.Checked = (Stream.ReadLine() = "True")
            Try
                NumericCoefCadreX.Value = Val(Stream.ReadLine())
            Catch ex As Exception
            End Try
            Try
                NumericCoefCadreY.Value = Val(Stream.ReadLine())
            Catch ex As Exception
            End Try

            ' Anything other than the exact text "False", including a missing line, selects
            ' portrait.
            Dim Portrait = Stream.ReadLine()
            If Portrait = "False" Then
                RadioButtonPaysage.Checked = True
            Else
                RadioButtonPortrait.Checked = True
            End If

            'largeur page
            Dim LargeurPage As Decimal
            ' Page sizes are only parsed here and held in locals. They are assigned after the unit
            ' limits are set further down, because those limits decide which values the controls
            ' accept. If CDec fails, the local stays 0, which is below both minimums, so the later
            ' assignment is rejected and the current size is kept.
            Try
                LargeurPage = CDec(Stream.ReadLine())
            Catch ex As Exception
            End Try
            'hauteur page
            Dim HauteurPage As Decimal
            Try
                HauteurPage = CDec(Stream.ReadLine())
            Catch ex As Exception
            End Try

            'couleur de Police du code-barre
            Form1.COULEUR_CODE_BARRE = Stream.ReadLine()
            Try
                ' Form1's colour has already been replaced by the raw line. If converting it for
                ' the swatch fails, the swatch just keeps its previous colour.
                PictureBoxCouleurCodeBarre.BackColor = Color.FromArgb(Form1.COULEUR_CODE_BARRE)
            Catch ex As Exception
            End Try

            'couleur de Police du titre
            Form1.COULEUR_TITRE = Stream.ReadLine()
            Try
                PictureBoxCouleurTitre.BackColor = Color.FromArgb(Form1.COULEUR_TITRE)
            Catch ex As Exception
            End Try

            'couleur de Police du commentaire
            Form1.COULEUR_COMMENTAIRE = Stream.ReadLine()
            Try
                PictureBoxCouleurCommentaire.BackColor = Color.FromArgb(Form1.COULEUR_COMMENTAIRE)
            Catch ex As Exception
            End Try

            'espace vertical
            Dim espaceV As Integer
            Try
                ' The vertical spacing is held back until the trailing marker has been read,
                ' because that marker decides whether it is doubled.
                espaceV = Val(Stream.ReadLine())
            Catch ex As Exception
            End Try
            Try
                TrackBarEspaceTitre.Value = ConvertStringToDouble(Stream.ReadLine())
            Catch ex As Exception
            End Try
            Try
                TrackBarComment.Value = Val(Stream.ReadLine())
            Catch ex As Exception
            End Try
            Try
                TrackBarDecalVertical.Value = Val(Stream.ReadLine())
            Catch ex As Exception
            End Try
            Try
                TrackBarDecalHorizontal.Value = Val(Stream.ReadLine())
            Catch ex As Exception
            End Try

            'police du titre
            Try
                Form1.FONT_TITRE = Stream.ReadLine()
            Catch ex As Exception
            End Try
            Try
                Form1.FONT_SIZE_TITRE = Val(Stream.ReadLine())
            Catch ex As Exception
            End Try
            Try
                ' Only the preview is capped at 30 points; Form1.FONT_SIZE_TITRE keeps the full
                ' size, so a saved 48 is shown at 30. A size of 0, as Val gives for an empty line,
                ' makes the Font constructor throw, and the preview falls back to Arial 11.
                TextBoxPoliceTitre.Font = New Font(Form1.FONT_TITRE, (Math.Min(Form1.FONT_SIZE_TITRE, 30)), FontStyle.Regular)
            Catch ex As Exception
                TextBoxPoliceTitre.Font = New Font("arial", 11, System.Drawing.FontStyle.Regular)
            End Try

            'police du commentaire
            Form1.FONT_COMMENTAIRE = Stream.ReadLine()
            Form1.FONT_SIZE_COMMENTAIRE = Val(Stream.ReadLine())

            Try
                ' Same 30-point cap and Arial 11 fallback as the title preview.
                ' Form1.FONT_SIZE_COMMENTAIRE keeps the uncapped value.
                TextBoxPoliceCommentaire.Font = New Font(Form1.FONT_COMMENTAIRE, (Math.Min(Form1.FONT_SIZE_COMMENTAIRE, 30)), FontStyle.Regular)
            Catch ex As Exception
                TextBoxPoliceCommentaire.Font = New Font("arial", 11, System.Drawing.FontStyle.Regular)
            End Try

            Try
                ListNbCodeBarres.Value = Val(Stream.ReadLine())
            Catch ex As Exception
            End Try

            Try
                cboPrinter.Text = Stream.ReadLine()
            Catch ex As Exception
            End Try

            Try
                ComboPrintResolution.Text = Stream.ReadLine()
            Catch ex As Exception
            End Try

            ' DEMARRAGE is True only while the unit limits and unit radio buttons change. It is
            ' lowered again before the page size is assigned.
            DEMARRAGE = True

            ' Only "True" selects inches; a missing line, as in an older file, keeps cm.
            Dim EnPouces As Boolean = (Stream.ReadLine() = "True")

            'Unite (dépend unité 'inches' ou 'cm')
            If EnPouces = True Then
                ' Inch limits are the cm limits divided by 2.54, from about 0.197 to about 314.96.
                ' A width saved as 8.27 in inches mode therefore fits.
                ListLargeurPage.Maximum = 800 / 2.54
                ListLargeurPage.Minimum = 0.5 / 2.54
                ListHauteurPage.Maximum = 800 / 2.54
                ListHauteurPage.Minimum = 0.5 / 2.54

                ' Form1.INCHES is set to match, so the next apply picks the page sizes for this
                ' unit.
                Form1.INCHES = True
                RbInches.Checked = True
            Else
                ListLargeurPage.Maximum = 800
                ListLargeurPage.Minimum = 0.5
                ListHauteurPage.Maximum = 800
                ListHauteurPage.Minimum = 0.5

                Form1.INCHES = False
                RBcm.Checked = True
            End If

            DEMARRAGE = False

            Try
                ' Assigned only now, against the limits of the restored unit. A value outside them
                ' throws, and the control keeps its current size.
                ListLargeurPage.Value = LargeurPage
            Catch ex As Exception
            End Try
            Try
                ListHauteurPage.Value = HauteurPage
            Catch ex As Exception
            End Try

            ' Reset first, so a file that ends before the marker, where ReadLine returns Nothing,
            ' falls into the doubling branch.
            ChaineFrom24Vers50 = ""

            Try
                ChaineFrom24Vers50 = Stream.ReadLine() 'nouveau software
            Catch ex As Exception
            End Try


            ' A stored 48 is used as 48 when the marker is present. Without the marker, the same
            ' 48 becomes 96.
            If ChaineFrom24Vers50 = "new" Then 'Si nouveau format de sauvegarde V 3.50
                TrackBarEspaceVertical.Value = espaceV   'valeur entre 42 et 96
            Else 'double car stocker /2 dans le fich dans software V 2.4
                TrackBarEspaceVertical.Value = espaceV * 2  'valeur entre 42 et 96
            End If

            Stream.Close()

        End If

    End Sub

End Class
