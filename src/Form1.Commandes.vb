' Turns the code typed into Combo_Code, under the checked barcode type, into an encoded string
' that RichTextBox1 shows in a barcode font, with a readable copy below it and the type and digit
' count in the status bar. creerCodebarre is the central step. Typing, the validate button, the
' Enter key, random codes and opened files all end in it, and it finishes by pushing the code onto
' a recent list of up to 100 entries held with SaveSetting. Preview, printing, image export and
' the table window share one gate: status 2 opens Order_Proposition, and secondniveau may refuse
' and set that status itself. A code, title and comment go to and from one-line .cba files split
' by "|".
Imports System.Drawing.Printing
Imports System.Drawing
Imports System.IO
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    Friend Sub Combo_Code_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles Combo_Code.TextChanged
        'on vérifie automatiquement le code avec le code de controle
        If RadioButtonEAN8.Checked And Combo_Code.Text.Length = 7 Then
            LabelCleControle.Text = CleDeControleEAN8(Combo_Code.Text)
            creerCodebarre()
        End If
        If RadioButtonEAN13.Checked And Combo_Code.Text.Length = 12 Then
            LabelCleControle.Text = CleDeControleEAN13(Combo_Code.Text)
            creerCodebarre()
        End If
        ' The 128 types are never drawn on each keystroke; they wait for ButtonValider, which is
        ' enabled only from two characters up, so "5" leaves it disabled and Enter in
        ' Combo_Code_KeyUp does nothing.
        If RadioButtonEAN128.Checked Or RadioButtonCode128.Checked Then
            ButtonValider.Visible = True
            If Combo_Code.Text.Length > 1 Then
                ButtonValider.Enabled = True
            Else
                ButtonValider.Enabled = False
            End If
        Else
            ButtonValider.Visible = False
        End If
    End Sub

    Private Sub CopyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        ' Same gate as the other paid commands: status 2 goes straight to Order_Proposition,
        ' otherwise secondniveau(15) may still refuse and switch the status to 2.
        If STATUTLICENCE = 2 Then Order_Proposition.ShowDialog() : Exit Sub
        If secondniveau(15) = False Then Exit Sub
        RichTextBox1.SelectAll()
        RichTextBox1.Copy()

    End Sub

    ''' <summary>
    ''' Uses a fixed 72-point size, unlike creerCodebarre, which fits the size to the box.
    ''' </summary>
    Private Sub Button1_Click_5(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'EAN8
        If Combo_Code.Text.Length = 0 Then Exit Sub
        TxtChaine.Text = EAN8(Combo_Code.Text)
        ' The EAN 8 string is drawn with the same "Code EAN13" font as EAN 13.
        FONTCOURANTE = "Code EAN13"
        RichTextBox1.Font = New Font(FONTCOURANTE, 72)
        RichTextBox1.Text = EAN8(Combo_Code.Text)
        creerCodebarre()
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        'EAN13
        If Combo_Code.Text.Length = 0 Then Exit Sub
        TxtChaine.Text = EAN13(Combo_Code.Text)
        FONTCOURANTE = "Code EAN13"
        RichTextBox1.Font = New Font(FONTCOURANTE, 72)
        RichTextBox1.Text = EAN13(Combo_Code.Text)
        creerCodebarre()
    End Sub

    Private Sub Button1_Click_6(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Reglages.ShowDialog()
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' An empty code exits before anything changes, so the barcode on screen and the recent list
    ''' stay as they were. A wrong EAN length shows a message and exits, which also skips the save
    ''' at the end.
    ''' </summary>
    Sub creerCodebarre()
        'création du code barre
        If Combo_Code.Text.Length = 0 Then Exit Sub 'exit si pas de code sans modifier les caract.
        Dim nbchre As Integer
        Dim TailleFont As Single

        If RadioButtonEAN8.Checked = True Then
            If Combo_Code.Text.Length <> 7 Then MsgBox("For an EAN 8 code you must enter 7 digits (the control key will be automatically calculated)", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Barcode Express") : Exit Sub
            FONTCOURANTE = "Code EAN13"
            ' EAN 8 asks for 100 points and the longer EAN 13 asks for 70; both are then scaled
            ' for the screen DPI and shrunk to fit the box.
            TailleFont = CalculTailleFontRichTextBox(100, FONTCOURANTE)
            TxtChaine.Text = EAN8(Combo_Code.Text)
            RichTextBox1.Font = New Font(FONTCOURANTE, TailleFont)
            RichTextBox1.Text = EAN8(Combo_Code.Text)
            ToolStripTypeCode.Text = "EAN 8"
            ToolStripStatusDigits.Text = "(7+1 digits)"
        End If

        If RadioButtonEAN13.Checked = True Then
            If Combo_Code.Text.Length <> 12 Then MsgBox("For an EAN 13 code you must enter 12 digits (the control key will be automatically calculated)", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Barcode Express") : Exit Sub
            FONTCOURANTE = "Code EAN13"
            TailleFont = CalculTailleFontRichTextBox(70, FONTCOURANTE)
            TxtChaine.Text = EAN13(Combo_Code.Text)
            RichTextBox1.Font = New Font(FONTCOURANTE, TailleFont)
            RichTextBox1.Text = EAN13(Combo_Code.Text)
            ToolStripTypeCode.Text = "EAN 13"
            ToolStripStatusDigits.Text = "(12+1 digits)"
        End If

        If RadioButtonEAN128.Checked = True Then
            TxtChaine.Text = EAN128(Combo_Code.Text)
            TextBox_CodeDessous.Text = Combo_Code.Text
            Dim Taille As Integer
            Dim fonttaille As Integer


            ' An empty encoder result exits before any font changes and before the code is saved.
            If TxtChaine.Text.Length = 0 Then Exit Sub
            FONTCOURANTE = "Code 128"
            ' The size follows the encoded length, not the typed length. For example, 14 encoded
            ' characters give 60-point bars, a 13-point Tahoma copy and that copy 80 pixels below
            ' the top of RichTextBox1; past 25 characters it is 34, 9 and 40. Length 0 has already
            ' exited, so every reachable case assigns.
            Select Case TxtChaine.Text.Length
                Case 1 To 11
                    Taille = 72 : fonttaille = 14 : TextBox_CodeDessous.Top = RichTextBox1.Top + 100
                Case 12 To 14
                    Taille = 60 : fonttaille = 13 : TextBox_CodeDessous.Top = RichTextBox1.Top + 80
                Case 15 To 18
                    Taille = 50 : fonttaille = 12 : TextBox_CodeDessous.Top = RichTextBox1.Top + 70
                Case 19 To 25
                    Taille = 40 : fonttaille = 10 : TextBox_CodeDessous.Top = RichTextBox1.Top + 50
                Case Is > 25
                    Taille = 34 : fonttaille = 9 : TextBox_CodeDessous.Top = RichTextBox1.Top + 40
            End Select
            TextBox_CodeDessous.Font = New Font("Tahoma", fonttaille)
            RichTextBox1.Font = New Font(FONTCOURANTE, Taille)
            RichTextBox1.Text = EAN128(Combo_Code.Text)
            ToolStripTypeCode.Text = "EAN 128"
            ' The status count uses the trimmed input, while the tooltip below uses the untrimmed
            ' length, so the two differ when the code has surrounding spaces.
            nbchre = Trim(Combo_Code.Text).Length
            ToolStripStatusDigits.Text = "(" & Trim(nbchre.ToString) & " digits)"
        End If

        If RadioButtonCode128.Checked = True Then
            TxtChaine.Text = Code128(Combo_Code.Text)
            TextBox_CodeDessous.Text = Combo_Code.Text
            Dim Taille As Integer
            Dim fonttaille As Integer

            If TxtChaine.Text.Length = 0 Then Exit Sub
            FONTCOURANTE = "Code 128"
            Select Case TxtChaine.Text.Length
                Case 1 To 11
                    Taille = 72 : fonttaille = 14 : TextBox_CodeDessous.Top = RichTextBox1.Top + 100
                Case 12 To 14
                    Taille = 60 : fonttaille = 13 : TextBox_CodeDessous.Top = RichTextBox1.Top + 80
                Case 15 To 18
                    Taille = 50 : fonttaille = 12 : TextBox_CodeDessous.Top = RichTextBox1.Top + 70
                Case 19 To 25
                    Taille = 40 : fonttaille = 10 : TextBox_CodeDessous.Top = RichTextBox1.Top + 50
                Case Is > 25
                    Taille = 34 : fonttaille = 9 : TextBox_CodeDessous.Top = RichTextBox1.Top + 40
            End Select
            TextBox_CodeDessous.Font = New Font("Tahoma", fonttaille)
            RichTextBox1.Font = New Font(FONTCOURANTE, Taille)
            RichTextBox1.Text = Code128(Combo_Code.Text)
            ToolStripTypeCode.Text = "CODE 128"
            nbchre = Trim(Combo_Code.Text).Length
            ToolStripStatusDigits.Text = "(" & Trim(nbchre.ToString) & " digits)"
        End If

        ' Tag keeps the raw input next to the encoded Text.
        RichTextBox1.Tag = Combo_Code.Text
        ToolTip1.SetToolTip(TextBox_CodeDessous, Trim(Combo_Code.Text.Length.ToString) + " digits")
        ' Reached only when no length check or empty encoder result exited earlier.
        SauverCodeEnRegistry()
    End Sub

    ''' <summary>
    ''' Point size for the barcode font: the size asked for is meant for a 96 DPI screen, and it is
    ''' reduced until one line of the font fits the height of RichTextBox1.
    ''' </summary>
    Function CalculTailleFontRichTextBox(ByVal Taille As Single, ByVal NomFont As String) As Single
        ' For example, 70 points at 144 DPI gives 70*96/144, about 46.7. Each pass then takes one
        ' point off while a line of the font is taller than the box. The loop stops once the size
        ' is 8 or less, so the result can end just under 8 when it starts at a fraction above 8.
        Dim TailleFont As Single = Taille * 96 / DPIY
        Dim g As Graphics = RichTextBox1.CreateGraphics()
        While TailleFont > 8 AndAlso New Font(NomFont, TailleFont).GetHeight(g) > RichTextBox1.ClientSize.Height
            TailleFont = TailleFont - 1
        End While
        g.Dispose()
        Return TailleFont
    End Function

    ''' <summary>
    ''' Resets both frame counters so the preview starts from the first frame, but leaves
    ''' NBCODE_BARRES as it is, unlike Apercu.
    ''' </summary>
    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        If RichTextBox1.Text.Length < 2 Then Exit Sub
        CADRES_IMPRIMES = 0
        CADRES_SUR_PAGE = 0
        AperçuUnitaire()


    End Sub

    Private Sub TxtTitre_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTitre.GotFocus

        ' The placeholder is cleared on entry so typing starts on an empty box;
        ' TxtTitre_TextChanged then swaps the grey for the title colour.
        If TxtTitre.Text = "Type a title here" Then TxtTitre.Text = ""
    End Sub

    Private Sub TxtCommentaire_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCommentaire.GotFocus
        If TxtCommentaire.Text = "Type a comment here" Then TxtCommentaire.Text = ""
    End Sub

    Private Sub Button6_Click_1(ByVal sender As Object, ByVal e As System.EventArgs)
        Tableau.Show()
        Tableau.Button_Import_Excel.PerformClick()
    End Sub

    Private Sub Button7_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Tableau.ShowDialog()
    End Sub

    Private Sub Form1_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        'centrage de la fenetre
        If GroupBox4.Left + GroupBox4.Width > Me.Width * 0.9 Then
            GroupBox4.Left = ToolStrip1.Width + ((Me.Width * 0.98) - ToolStrip1.Width - GroupBox4.Width) / 2
        Else
            GroupBox4.Left = 155
        End If

    End Sub

    Private Sub Form1_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Combo_Code.Focus()
    End Sub

    ''' <summary>
    ''' Recent list under "gxname"/"nor", keys "1" to "100", newest at "1". Matching ignores case
    ''' and spaces, and a blank code counts as found, so nothing is stored. A new code C with the
    ''' stored list A, B becomes C, A, B; the entry at 100 falls off. Any error leaves the list as
    ''' it was when the error happened.
    ''' </summary>
    Private Sub SauverCodeEnRegistry()
        'sauvegarde et mise en ordre dans la base de registre
        Dim strChaine As String
        Dim booltrouve As Boolean
        ' Slots 1 to 100 are used; index 0 is never read.
        Dim NomCode(100) As String
        Dim i As Integer
        Try
            strChaine = Combo_Code.Text
            'on verifie si la chaine existe déja
            booltrouve = False
            If Trim(strChaine) = "" Then booltrouve = True
            For i = 1 To 100
                NomCode(i) = GetSetting("gxname", "nor", Trim(Str(i)), "")
            Next
            For i = 1 To 100
                If Trim(UCase(strChaine)) = Trim(UCase(NomCode(i))) Then
                    booltrouve = True
                    Exit For
                End If
            Next
            If booltrouve = False Then 'on vérifie si la chaine est trouvée
                'tout remonter
                Combo_Code.Items.Insert(0, Combo_Code.Text)
                For i = 100 To 2 Step -1
                    NomCode(i) = NomCode(i - 1)
                    SaveSetting("gxname", "nor", Trim(Str(i)), NomCode(i))
                Next
                SaveSetting("gxname", "nor", "1", strChaine)
            End If
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub


    ''' <summary>
    ''' Removes every entry equal to valeur from the numbered list prefixe+"1".. under
    ''' EntreeReg/Cle, closing each gap. For example, A, B, C without B: nb is 3, the match is at 2,
    ''' and C moves to 2 while key 3 is deleted, which leaves A, C. Errors end the call silently.
    ''' </summary>
    Sub supprimer_reg(ByVal valeur As String, ByVal EntreeReg As String, ByVal Cle As String, Optional ByVal prefixe As String = "")
        Dim i As Short
        Dim nb As Short = 0
        Dim X As Short
        Dim strValeur As String
        Dim strcleANC As String

        Try 'supprimer une valeur de la base de registre fichier initialisé
            'nb de ligne
            For i = 100 To 1 Step -1
                strcleANC = GetSetting(EntreeReg, Cle, prefixe + Trim(Str(i)), "")
                ' nb is the highest filled slot; empty slots below it are still visited. When no
                ' slot is filled, nb stays 0 and the next loop does not run.
                If strcleANC <> "" Then nb = i : Exit For
            Next
            ' Walking downward means each shift moves only entries that have already been checked.
            For i = nb To 1 Step -1
                strcleANC = GetSetting(EntreeReg, Cle, prefixe + Trim(Str(i)), "")
                If strcleANC = valeur Then
                    X = i
                    'on remonte
                    DeleteSetting(EntreeReg, Cle, prefixe + Trim(Str(X)))
                    For y As Short = X + 1 To nb
                        strValeur = GetSetting(EntreeReg, Cle, prefixe + Trim(Str(y)), "")
                        SaveSetting(EntreeReg, Cle, prefixe + Trim(Str(y - 1)), strValeur)
                        DeleteSetting(EntreeReg, Cle, prefixe + Trim(Str(y)))
                    Next
                End If
            Next
        Catch ex As Exception
            Exit Sub
        End Try

    End Sub


    Private Sub ToolStripButton7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton7.Click
        CreerImage()

    End Sub

    Sub CreerImage()
        ' Needs at least 3 encoded characters, whereas preview and printing accept 2.
        If RichTextBox1.Text.Length < 3 Then MsgBox("Please enter a code", MsgBoxStyle.Information, "Barcode Express") : Exit Sub
        If STATUTLICENCE = 2 Then Order_Proposition.ShowDialog() : Exit Sub
        If secondniveau(15) = False Then Exit Sub
        Exporter_Image.ShowDialog()
    End Sub

    Private Sub OuvrirUneCourseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OuvrirUneCourseToolStripMenuItem.Click
        Dim NomFichier As String
        Dim strChaine As String
        Dim strl() As String
        Dim Type As String
        ' The last folder used is kept under "CHEX"; the default is an Examples folder under local
        ' application data.
        Dim pathscript As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\BarcodeExpress\Examples"
        strChaine = GetSetting("gxname", "nor", "CHEX", pathscript)
        OpenFileDialog1.InitialDirectory = strChaine

        OpenFileDialog1.Filter = "Type|*.cba"
        If OpenFileDialog1.ShowDialog = Windows.Forms.DialogResult.OK Then
            NomFichier = OpenFileDialog1.FileName
            ToolStripStatusLabel1.Text = Path.GetFileName(NomFichier)
            Try
                'vérification du fichier
                SaveSetting("gxname", "nor", "CHEX", Path.GetDirectoryName(OpenFileDialog1.FileName))
                ' Only the first line is read. The Finally block calls FileClose(1) again, so the
                ' handle is released on every path.
                FileOpen(1, NomFichier, OpenMode.Input)
                strChaine = LineInput(1)
                FileClose(1)
                ' Fields are type|code|title|comment. A line with fewer than four fields throws on
                ' indexing and ends in the "incorrect file" message.
                strl = strChaine.Split("|"c)

                Type = strl(0)
                ' The radio button is set before the code is written, because
                ' Combo_Code_TextChanged reads it to decide whether an EAN code draws at once.
                If Type = "EAN8" Then RadioButtonEAN8.Checked = True
                If Type = "EAN13" Then RadioButtonEAN13.Checked = True
                If Type = "EAN128" Then RadioButtonEAN128.Checked = True
                If Type = "CODE128" Then RadioButtonCode128.Checked = True

                If Type <> "EAN8" And Type <> "EAN13" And Type <> "EAN128" And Type <> "CODE128" Then
                    MsgBox("incorrect file", MsgBoxStyle.Information, "Barcode Express")
                    OpenFileDialog1.Dispose()
                    Exit Sub
                End If

                ' Only the EAN types have their length checked; 128 codes of any length are
                ' accepted.
                If Type = "EAN8" And strl(1).Length <> 7 Then
                    MsgBox("incorrect file", MsgBoxStyle.Information, "Barcode Express")
                    OpenFileDialog1.Dispose()
                    Exit Sub
                End If
                If Type = "EAN13" And strl(1).Length <> 12 Then
                    MsgBox("incorrect file", MsgBoxStyle.Information, "Barcode Express")
                    OpenFileDialog1.Dispose()
                    Exit Sub
                End If

                Combo_Code.Text = strl(1)
                ' Mono raises no TextChanged when the text goes back to a recent code picked from the list before another code was typed.
                If Environment.OSVersion.Platform = PlatformID.Unix Then Combo_Code_TextChanged(Combo_Code, EventArgs.Empty)
                ' Mid cuts the title and comment to each box's MaxLength.
                TxtTitre.Text = Mid(strl(2), 1, TxtTitre.MaxLength)
                TxtCommentaire.Text = Mid(strl(3), 1, TxtCommentaire.MaxLength)
                ' Drawn explicitly because the 128 types are not drawn by TextChanged; EAN codes
                ' may be drawn twice.
                creerCodebarre()
                OpenFileDialog1.Dispose()
            Catch ex As Exception
                MsgBox("incorrect file", MsgBoxStyle.Information, "Barcode Express")
            Finally
                FileClose(1)
                OpenFileDialog1.Dispose()
            End Try
        End If
    End Sub

    ''' <summary>
    ''' Writes one line, type|code|title|comment. If no radio button is checked, the type is empty
    ''' and opening that file fails its type check. A "|" typed into the title or comment becomes an
    ''' extra separator, and opening reads only the first four fields.
    ''' </summary>
    Private Sub EnregistrerLaCourseToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnregistrerLaCourseToolStripMenuItem.Click
        'enregistrer le fichier avec le code est les 3champs
        Dim NomFichier As String
        Dim tyafich As String = ""
        ' All spaces are removed from the code, not only at the ends; title and comment are only
        ' trimmed.
        Combo_Code.Text = Combo_Code.Text.Replace(" ", "")
        TxtTitre.Text = TxtTitre.Text.Trim(" "c)
        TxtCommentaire.Text = TxtCommentaire.Text.Trim(" "c)
        ' Redrawing here also adds the code to the recent list.
        creerCodebarre()
        SaveFileDialog1.Filter = "Type|*.cba"
        Dim strChemin As String
        Dim pathscript As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) + "\BarcodeExpress\Examples"
        strChemin = GetSetting("gxname", "nor", "CHEX", pathscript)
        SaveFileDialog1.InitialDirectory = strChemin
        If SaveFileDialog1.ShowDialog() = System.Windows.Forms.DialogResult.OK Then
            NomFichier = SaveFileDialog1.FileName
            Try
                SaveSetting("gxname", "nor", "CHEX", Path.GetDirectoryName(SaveFileDialog1.FileName))
                FileOpen(1, NomFichier, OpenMode.Output)
                If RadioButtonEAN8.Checked = True Then tyafich = "EAN8"
                If RadioButtonEAN13.Checked = True Then tyafich = "EAN13"
                If RadioButtonEAN128.Checked = True Then tyafich = "EAN128"
                If RadioButtonCode128.Checked = True Then tyafich = "CODE128"
                PrintLine(1, tyafich + "|" + Combo_Code.Text + "|" + TxtTitre.Text + "|" + TxtCommentaire.Text)
                FileClose(1)
                SaveFileDialog1.Dispose()
            Catch

                ' A Catch without a variable reports through the runtime's Err object.
                MessageBox.Show(Err.Description + " - Erreur no " + CStr(Err.Number), "Barcode EAN13", MessageBoxButtons.OK, MessageBoxIcon.Information)

            Finally
                SaveFileDialog1.Dispose()

            End Try
        End If
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton1.Click
        LancerImportExcel()
    End Sub

    ''' <summary>
    ''' Each table command passes the same gate, brings FrmTableau up and, for the imports, clicks
    ''' its import button for the user.
    ''' </summary>
    Sub LancerImportExcel()
        If STATUTLICENCE = 2 Then Order_Proposition.ShowDialog() : Exit Sub
        If secondniveau(15) = False Then Exit Sub
        FrmTableau.Activate()
        FrmTableau.Show()
        FrmTableau.Button_Import_Excel.PerformClick()
    End Sub

    Sub LancerImportOpenOffice()
        If STATUTLICENCE = 2 Then Order_Proposition.ShowDialog() : Exit Sub
        If secondniveau(15) = False Then Exit Sub
        FrmTableau.Activate()
        FrmTableau.Show()
        FrmTableau.Button_ImportOpen_Office.PerformClick()
    End Sub

    Private Sub ToolStripButton2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click, TableauToolStripMenuItem.Click
        lancerTableau()

    End Sub
    Sub lancerTableau()
        If STATUTLICENCE = 2 Then Order_Proposition.ShowDialog() : Exit Sub
        If secondniveau(15) = False Then Exit Sub
        FrmTableau.Activate()
        FrmTableau.Show()

    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        LancerImportOpenOffice()
    End Sub

    Private Sub ToolStripButton6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton6.Click
        ' Reglages opens on its second tab here and on its first from Button3 and
        ' ToolStripMenuItem4.
        Reglages.TabControl1.SelectTab(1)
        Reglages.ShowDialog()
    End Sub

    Private Sub ToolStripButton10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton10.Click
        Apercu()
    End Sub

    Private Sub ToolStripButton9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton9.Click
        impression()
    End Sub

    Private Sub PictureSite_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureSite.Click
        LancerPageWeb("https://www.barcode-vendor.example/BarcodeExpress.html")
    End Sub

    ''' <summary>
    ''' Opens an address with the system's browser.
    ''' </summary>
    Sub LancerPageWeb(ByVal url As String)
        Try
            ' On Unix the address is handed to xdg-open. Elsewhere it is started directly, so the
            ' shell picks the program. A failure only shows its message.
            If Environment.OSVersion.Platform = PlatformID.Unix Then
                Process.Start("xdg-open", url)
            Else
                Process.Start(url)
            End If
        Catch ex As Exception
            MsgBox(ex.Message, MsgBoxStyle.Information, "Barcode Express")
        End Try
    End Sub

    Sub Contact()
        LancerPageWeb("https://www.barcode-vendor.example/BarcodeExpress.html")
    End Sub

    ''' <summary>
    ''' Themes of the main window: blue (the designer's colours), green and gray.
    ''' </summary>
    Sub CouleursBleu()
        Me.BackColor = Color.LightSteelBlue
        GroupBox4.BackColor = Color.Silver
    End Sub

    Sub CouleursVert()
        Me.BackColor = Color.DarkSeaGreen
        GroupBox4.BackColor = Color.Honeydew
    End Sub

    Sub CouleursGris()
        Me.BackColor = Color.DarkGray
        GroupBox4.BackColor = Color.Gainsboro
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Apercu()

    End Sub

    ''' <summary>
    ''' Aperçu avant impression des codes à imprimer
    ''' </summary>
    Sub Apercu()
        ' At least 2 encoded characters are needed. The counters are reset so each preview starts
        ' from the first frame.
        If RichTextBox1.Text.Length < 2 Then MsgBox("No barcode to print", MsgBoxStyle.Information, "Barcode Express") : Exit Sub
        If STATUTLICENCE = 2 Then Order_Proposition.ShowDialog() : Exit Sub
        If secondniveau(15) = False Then Exit Sub
        ' Reading Value takes in a count typed into its box and not yet confirmed.
        NBCODE_BARRES = ListNbCodeBarres.Value
        CADRES_IMPRIMES = 0
        CADRES_SUR_PAGE = 0

        AperçuUnitaire()

    End Sub

    ''' <summary>
    ''' Returns True unless the ratio COMPTEURFIC_NUM / Q2 exceeds nb_lanc (over 15 for every caller
    ''' here), STATUTLICENCE is 3, vval() fails or DVINE is set, and VCOMP is false. AndAlso means
    ''' vval() runs only when the earlier tests hold.
    ''' </summary>
    Function secondniveau(ByVal nb_lanc As Integer) As Boolean
        secondniveau = True

        If COMPTEURFIC_NUM / Q2 > nb_lanc AndAlso STATUTLICENCE = 3 AndAlso (Not vval() Or DVINE) AndAlso Not VCOMP Then
            Dim str1 As String
            Dim str2 As String
            Dim str3 As String
            Dim str4 As String
            Dim str5 As String
            Dim str6 As String

            str1 = ScreenYi("yY pbs t_f_ gm `eak\lr[ hj\ld j[`f ql\gnTpb, f_\Tqb fhiVf^iX X _g`[aZX")
            str2 = ScreenYi("Obl jgib \d`ca_TkXjv hXZXgs[ lfhp i_V\aqb aXp gm d[g k[c ck_c icoi\fa.")
            str3 = ScreenYi("yY pbs ^hX X_pbWWp ecd_fkXpbZ, ccX_p[ Vfar^Yg lf _q Ybeg_`j@ffYr-`hXXggld.Yi fm q^Tk jc `Wa ]\v q^X gem_bXd")
            str4 = ScreenYi("rhp gfb \hc_ tbhf`bl kej ?")
            str5 = ScreenYi("KAIrEFIGvECA BvtrLPu")

            ' str6 holds the MsgBox result as text; 6 is the Yes answer, which clicks
            ' VersionComplèteToolStripMenuItem.
            str6 = MsgBox(str1 & vbNewLine & vbNewLine & str2 & vbNewLine & vbNewLine & str3 & vbNewLine & vbNewLine & str4, MsgBoxStyle.YesNo, str5)
            ' The status is 1 while the menu item runs and becomes 2 afterwards whatever the
            ' answer, so the callers' status-2 test sends later calls to Order_Proposition before
            ' this check.
            STATUTLICENCE = 1
            If str6 = 6 Then VersionComplèteToolStripMenuItem.PerformClick()

            secondniveau = False
            DévérToolStripMenuItem.Enabled = True
            Me.Text = ScreenYi("rTiVma[ rocpbif -  lapb]\jgco[W c\abdf\")
            STATUTLICENCE = 2
        End If
    End Function

    Private Sub Button4_Click_2(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click

        impression()
    End Sub

    Sub impression()
        ' Same checks and counter reset as Apercu, ending in Imprimer instead of a preview.
        If RichTextBox1.Text.Length < 2 Then MsgBox("No barcode to print", MsgBoxStyle.Information, "Barcode Express") : Exit Sub
        If STATUTLICENCE = 2 Then Order_Proposition.ShowDialog() : Exit Sub
        If secondniveau(15) = False Then Exit Sub
        ' Reading Value takes in a count typed into its box and not yet confirmed.
        NBCODE_BARRES = ListNbCodeBarres.Value
        CADRES_IMPRIMES = 0
        CADRES_SUR_PAGE = 0
        Imprimer()

    End Sub
    Private Sub Button3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles Button3.Click
        Reglages.TabControl1.SelectTab(0)
        Reglages.ShowDialog()
    End Sub



    Private Sub TxtTitre_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtTitre.TextChanged
        ' The placeholder shows in grey; any other text takes the ARGB colour saved in
        ' COULEUR_TITRE.
        If TxtTitre.Text = "Type a title here" Then
            TxtTitre.ForeColor = Color.DarkGray
        Else
            TxtTitre.ForeColor = Color.FromArgb(COULEUR_TITRE)
        End If
    End Sub

    Private Sub TxtCommentaire_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TxtCommentaire.TextChanged
        If TxtCommentaire.Text = "Type a comment here" Then
            TxtCommentaire.ForeColor = Color.DarkGray
        Else
            TxtCommentaire.ForeColor = Color.FromArgb(COULEUR_COMMENTAIRE)
        End If
    End Sub

    ''' <summary>
    ''' Randomize seeds Rnd, and each digit is Floor(10 * Rnd()), from 0 to 9.
    ''' </summary>
    Friend Sub ButtonCodeAleatoire_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonCodeAleatoire.Click
        'création d'un code barre aléatoire
        Randomize()
        Dim strrandom As String
        If RadioButtonEAN8.Checked = True Then
            strrandom = String.Empty
            For i As Integer = 1 To 7
                strrandom &= CInt(Math.Floor(10 * Rnd()))
            Next
            ' Setting exactly 7 or 12 digits already draws the code through
            ' Combo_Code_TextChanged.
            Combo_Code.Text = strrandom
            ButtonValider.PerformClick()
        End If

        If RadioButtonEAN13.Checked = True Then
            strrandom = String.Empty
            For i As Integer = 1 To 12
                strrandom &= CInt(Math.Floor(10 * Rnd()))
            Next
            Combo_Code.Text = strrandom
            ButtonValider.PerformClick()
        End If

        If RadioButtonEAN128.Checked = True Or RadioButtonCode128.Checked = True Then
            strrandom = String.Empty
            ' Random.Next(2, 40) gives a length from 2 to 39, evaluated once, and creerCodebarre
            ' is called directly because the 128 types are not drawn on text change.
            For i As Integer = 1 To New Random().Next(2, 40)
                strrandom &= CInt(Math.Floor(10 * Rnd()))
            Next
            Combo_Code.Text = strrandom
            creerCodebarre()
        End If
    End Sub

    Private Sub ButtonValider_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ButtonValider.Click
        creerCodebarre()

    End Sub

    Private Sub Combo_Code_KeyUp(ByVal sender As System.Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles Combo_Code.KeyUp
        If e.KeyCode = Keys.Enter Then
            ' Enter validates only while ButtonValider is enabled.
            If ButtonValider.Enabled = True Then ButtonValider.PerformClick()
        End If
    End Sub

    ''' <summary>
    ''' Runs on both LostFocus and ValueChanged and saves the count under "NBCB".
    ''' </summary>
    Private Sub ListNbCodeBarres_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListNbCodeBarres.LostFocus, ListNbCodeBarres.ValueChanged
        ' The count is stored whenever the box changes; the designer's value, set before the
        ' window exists, must not replace the saved count.
        If Not Created Then Exit Sub
        NBCODE_BARRES = ListNbCodeBarres.Value
        SaveSetting("gxname", "nor", "NBCB", Trim(NBCODE_BARRES.ToString))

    End Sub

    ''' <summary>
    ''' Title and comment survive clearing when CheckBox1 and CheckBox2 are checked. Emptying
    ''' Combo_Code also disables ButtonValider through TextChanged.
    ''' </summary>
    Private Sub EffacerToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EffacerToolStripMenuItem.Click
        Combo_Code.Text = ""
        RichTextBox1.Text = ""
        TextBox_CodeDessous.Text = ""
        If CheckBox1.Checked = False Then TxtTitre.Text = ""
        If CheckBox2.Checked = False Then TxtCommentaire.Text = ""
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        Reglages.TabControl1.SelectTab(0)
        Reglages.ShowDialog()
    End Sub

    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        Reglages.TabControl1.SelectTab(1)
        Reglages.ShowDialog()

    End Sub

    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        CreerImage()
    End Sub

End Class
