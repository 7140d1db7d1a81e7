Imports System.Math

Public Class Tableau
    ''' <summary>
    ''' Count of frames printed in the whole job. The preview and print buttons set it to 0 before a
    ''' run, and so does the end of the last page.
    ''' </summary>
    Public CADRES_IMPRIMES As Integer
    ''' <summary>
    ''' Number of frames drawn on the current page. pDoc_PrintPage compares it with the page
    ''' capacity to decide when to start a new page, and sets it back to 0 at each page break.
    ''' </summary>
    Public CADRES_SUR_PAGE As Integer
    ''' <summary>
    ''' Index of the next grid row to print. It is kept between PrintPage calls, so each new page
    ''' resumes at the row where the previous page stopped. It returns to 0 when the last row is
    ''' done.
    ''' </summary>
    Public LIGNECOURANTE As Integer
    ''' <summary>
    ''' Copies of the current row already drawn. A row whose Nombre spans a page break restarts on
    ''' the next page after the copies already printed, not from its first copy.
    ''' </summary>
    Public LIGNECOURANTE_OCCURENCE As Integer
    ''' <summary>
    ''' Copies requested for the row being printed, parsed from its Nombre cell. An explicit 0, or a
    ''' row whose Code or Type cannot be read, gives 0, and the row is skipped.
    ''' </summary>
    Private NOMBRECODES As Integer
    ''' <summary>
    ''' Type written into the first row when the grid is empty. It is set once, from the main form's
    ''' radio buttons, on the first activation of this form.
    ''' </summary>
    Public TYPECODECOURANT As String
    ''' <summary>
    ''' Makes the Activated handler read the main form's radio buttons only on the first activation.
    ''' Later activations keep TYPECODECOURANT unchanged.
    ''' </summary>
    Public PREMIERLANCEMENT As Boolean = True

    Private Sub Aperçu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    ''' <summary>
    ''' Applies the main form's printer, quality, page size and orientation to pDoc, then opens the
    ''' preview dialog. The preview builds every page by raising pDoc_PrintPage, which reads the
    ''' grid and the page-position fields of this class.
    ''' </summary>
    Sub AperçuUnitaire_tableau()
        ' A fresh PaperSize is made so the custom height and width below apply to this document
        ' only. PaperSize counts in hundredths of an inch; the code treats HAUTEUR_PAGE × 10 as
        ' millimetres, and 3.94 turns millimetres into hundredths of an inch, so 29.7 gives 297 mm
        ' and about 1170.
        pDoc.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize
        pDoc.PrinterSettings.PrinterName = Barcode.Form1.IMPRIMANTE
        ' Copies the selected printer's default X and Y resolution into a new PrinterResolution
        ' owned by the document, so that the next line can set its Kind from the chosen print
        ' quality.
        pDoc.DefaultPageSettings.PrinterResolution = New System.Drawing.Printing.PrinterResolution With {.X = pDoc.PrinterSettings.DefaultPageSettings.PrinterResolution.X, .Y = pDoc.PrinterSettings.DefaultPageSettings.PrinterResolution.Y}
        pDoc.DefaultPageSettings.PrinterResolution.Kind = Barcode.Form1.QUALITE_IMPRESSION
        pDoc.DefaultPageSettings.PaperSize.Height = Barcode.Form1.HAUTEUR_PAGE * 3.94 * 10
        pDoc.DefaultPageSettings.PaperSize.Width = Barcode.Form1.LARGEUR_PAGE * 3.94 * 10  'impression portrait

        With psd
            .Document = pDoc
            .PageSettings.Landscape = (Not Barcode.Form1.FORMAT_PORTRAIT)
            .PageSettings = pDoc.DefaultPageSettings
        End With
        '---
        pPreview.ShowIcon = False
        ' The preview window keeps the page's proportions, at 56 pixels per page unit in height
        ' and 50 in width. For a 21 × 29.7 portrait page that gives about 1663 × 1050. Landscape
        ' swaps which page dimension drives each window dimension.
        If Barcode.Form1.FORMAT_PORTRAIT Then
            pPreview.Height = Barcode.Form1.HAUTEUR_PAGE * 5.6 * 10
            pPreview.Width = Barcode.Form1.LARGEUR_PAGE * 5 * 10
        Else
            pPreview.Height = Barcode.Form1.LARGEUR_PAGE * 5 * 10
            pPreview.Width = Barcode.Form1.HAUTEUR_PAGE * 5.6 * 10
        End If
        pPreview.PrintPreviewControl.Zoom = 0.96

        ' ShowDialog blocks until the preview closes. While it is open, every page shown comes
        ' from pDoc_PrintPage.
        pPreview.ShowDialog()
    End Sub


    ''' <summary>
    ''' Draws one page of labels per call, in a grid of frames. Each frame holds a title, the
    ''' encoded barcode drawn with a barcode font, the readable code for the 128 types, a comment
    ''' and an optional border. LIGNECOURANTE and LIGNECOURANTE_OCCURENCE carry the position between
    ''' calls: the method sets HasMorePages when the page is full and work remains, and resets all
    ''' position fields after the last frame.
    ''' </summary>
    Private Sub pDoc_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles pDoc.PrintPage

        ' Commits any cell still being edited, so the value being typed is printed too.
        DataGridViewCode.EndEdit()


        ' The raw device context is needed only for the GetDeviceCaps calls. It is released before
        ' any drawing through e.Graphics, which cannot be used while the HDC is held.
        Dim hdcIC As IntPtr = e.Graphics.GetHdc 'Démarre la prise en compte dans le contexte 

        Dim DECALAGEY_IMPRIMANTE As Single
        Dim DPIY_IMPRIMANTE As Integer

        DPIY_IMPRIMANTE = Form1.GetDeviceCaps(hdcIC, Form1.LOGPIXELSY)
        ' The physical top offset in device pixels, divided by the vertical DPI and multiplied by
        ' 100, gives hundredths of an inch, the page units used for drawing. For example, 100
        ' pixels at 600 DPI gives about 16.7, which is later subtracted from the starting y.
        DECALAGEY_IMPRIMANTE = Form1.GetDeviceCaps(hdcIC, Form1.PHYSICALOFFSETY) / DPIY_IMPRIMANTE * 100

        e.Graphics.ReleaseHdc(hdcIC)

        ' Both flags are set True and never changed, so the title and the comment are drawn for
        ' every frame.
        Dim PremiereImpression As Boolean
        Dim SecondeImpression As Boolean
        PremiereImpression = True
        SecondeImpression = True

        Dim nbcodes As Integer
        nbcodes = DataGridViewCode.RowCount

        Dim LARGEUR_MM, HAUTEUR_MM As Integer


        ' In landscape the page's height and width swap, so the layout below always works with the
        ' sheet as it is printed.
        If Barcode.Form1.FORMAT_PORTRAIT Then
            HAUTEUR_MM = Barcode.Form1.HAUTEUR_PAGE * 10
            LARGEUR_MM = Barcode.Form1.LARGEUR_PAGE * 10
        Else
            HAUTEUR_MM = Barcode.Form1.LARGEUR_PAGE * 10
            LARGEUR_MM = Barcode.Form1.HAUTEUR_PAGE * 10
        End If

        Dim nbcolonnes As Integer
        Dim nbcadresparpage As Integer

        ' Starting values only. The size branch below replaces x and y with margins computed from
        ' the page size.
        Dim x As Single = 100
        Dim y As Single = 75

        Dim largeur As Single

        ' This initial step of 100 is what CalculNbColonnes receives. Only after the column count
        ' is known are PASX and x recomputed to spread the columns evenly.
        Dim PASX As Single = 100 'décalage vers la droite de chaque colonne
        Dim PASY As Single

        Dim couleur_code As Brush
        Dim couleur_titre As Brush
        Dim couleur_commentaire As Brush


        PASY = 100

        ' The colours are stored as ARGB integers on the main form. All three brushes and the
        ' border pen are disposed before the method returns at a page break or at the end of the
        ' job.
        couleur_code = New SolidBrush(Color.FromArgb(Barcode.Form1.COULEUR_CODE_BARRE))
        couleur_titre = New SolidBrush(Color.FromArgb(Barcode.Form1.COULEUR_TITRE))
        couleur_commentaire = New SolidBrush(Color.FromArgb(Barcode.Form1.COULEUR_COMMENTAIRE))

        Dim drawFormat As New StringFormat
        drawFormat.Alignment = StringAlignment.Center

        ' Set when the longest code in the grid has more than 15 characters and the first type is
        ' a 128 type. It widens the fixed frame width through coef and, for the three largest
        ' sizes, narrows the left margin by 20%.
        Dim CODEPLUSLONG As Boolean = False

        Dim coef As Single = 1
        Dim TypeCodeEnCours As String = ""
        ' Font family used for the barcode glyphs. EAN 8 and EAN 13 share one font and the two 128
        ' types share another. This default remains when the type is none of the four known names.
        Dim TypeCodeEnCours_WINDOWS As String = "Code EAN13"
        Dim cpt_ligne_vide As Integer = 0
        'repérage d'une ligne non vide

        Do
            Try
                ' Reading Value.ToString throws when the Type cell is empty, so the Try keeps
                ' scanning until a row with a type is found. The layout of the whole job is sized
                ' from that first typed row.
                TypeCodeEnCours = DataGridViewCode.Rows(cpt_ligne_vide).Cells("Type").Value.ToString

            Catch
            End Try
            cpt_ligne_vide += 1
        Loop Until (Not (TypeCodeEnCours = "") Or cpt_ligne_vide = DataGridViewCode.RowCount)
        ' No row has a type, so nothing is drawn and HasMorePages keeps its default of False,
        ' which ends the job. Callers refuse to print an empty grid before this point.
        If TypeCodeEnCours = "" Then Exit Sub

        Select Case TypeCodeEnCours
            Case "EAN 8", "EAN 13"
                TypeCodeEnCours_WINDOWS = "Code EAN13"
            Case "EAN 128", "CODE 128"
                TypeCodeEnCours_WINDOWS = "Code 128"
        End Select

        Dim NbreChiffres As Integer
        Dim CodeBarre As String

        ' NbreChiffres is the character count that decides, per size, whether the frame width is
        ' measured from the rendered string or taken from the fixed width. EAN 8 and EAN 13 use
        ' their fixed lengths.
        If TypeCodeEnCours = "EAN 8" Then
            NbreChiffres = 8
            CodeBarre = ":CDBD*cbdj+"
        End If
        If TypeCodeEnCours = "EAN 13" Then
            NbreChiffres = 13
            CodeBarre = "1CDOFQR*ijabci+"
        End If
        ' For the 128 types, the page layout is sized from the longest code in the whole grid,
        ' found by CodeLePluslong whatever the row types are, so every frame is wide enough for
        ' any row.
        If TypeCodeEnCours = "EAN 128" Then
            NbreChiffres = CodeLePluslong.Length
            CodeBarre = Form1.EAN128(CodeLePluslong)

            If NbreChiffres > 15 Then
                CODEPLUSLONG = True
            End If
        End If
        If TypeCodeEnCours = "CODE 128" Then
            NbreChiffres = CodeLePluslong.Length
            CodeBarre = Form1.Code128(CodeLePluslong)

            If NbreChiffres > 15 Then
                CODEPLUSLONG = True
            End If
        End If

        Dim NbColonnes_borne As Integer = NbreChiffres
        Dim taille_code As SizeF = Nothing
        Dim LargeurMesuree As Single = 0

        Dim intervalletitre As Single


        ' Scales the title spacing linearly with the user's title font size. The factor is (size −
        ' 2) / 9, so size 11 gives 1 and size 20 gives 2. From size 25 on, the factor stays at
        ' 23/9, which is the value the formula reaches at 25.
        If Barcode.Form1.FONT_SIZE_TITRE < 25 Then
            intervalletitre = Barcode.Form1.ESPACETITRE * ((1 / 9) * Barcode.Form1.FONT_SIZE_TITRE + 1 - 11 / 9)
        Else
            intervalletitre = Barcode.Form1.ESPACETITRE * 23 / 9
        End If


        Dim COEFCADREY As Single

        ' Frame height grows with comment font sizes above 11, by the factor (size + 19) / 30.
        ' Size 11 gives 1 and size 41 gives 2. Smaller comment sizes keep the user's COEFCADREY
        ' unchanged.
        If Barcode.Form1.FONT_SIZE_COMMENTAIRE > 11 Then
            COEFCADREY = Barcode.Form1.COEFCADREY * ((1 / 30) * Barcode.Form1.FONT_SIZE_COMMENTAIRE + 1 - 11 / 30)
        Else
            COEFCADREY = Barcode.Form1.COEFCADREY
        End If


        Dim FONT_CODE_BARRE As Integer
        Dim FONTSIZE_TITRE As Integer
        Dim DECCOM As Integer
        Dim fontcodebarre As Font

        Dim LARGEURFIXE As Single

        ' TAILLECODEBARRE is zero-based, so adding 1 selects one of five sizes. Each size sets the
        ' barcode font size, a fixed frame width, the base title size, DECCOM (extra height under
        ' the code) and a character threshold above which the real rendered width is used instead
        ' of the fixed one. Only sizes 1 and 2 add 20% to a measured width.
        Select Case Barcode.Form1.TAILLECODEBARRE + 1
            Case 1
                FONT_CODE_BARRE = 24
                If CODEPLUSLONG Then coef = 1.1
                LARGEURFIXE = 370 * coef
                FONTSIZE_TITRE = 8
                DECCOM = 13
                fontcodebarre = New Font(TypeCodeEnCours_WINDOWS, FONT_CODE_BARRE, FontStyle.Regular)


                ' Codes longer than 24 characters are measured with MeasureString in the real
                ' barcode font. The extra 20% leaves room around the bars.
                If NbreChiffres > 24 Then
                    taille_code = e.Graphics.MeasureString(CodeBarre, fontcodebarre)
                    LargeurMesuree = taille_code.Width * 1.2
                End If

                ' Left margin of 4% of the page width, in hundredths of an inch. A 210 mm page
                ' gives 0.04 × 210 × 3.94, about 33.1.
                x = 0.04 * LARGEUR_MM * 3.94
                ' The first row starts lower on taller pages: 60 × (height / 297), so 60 on a 297
                ' mm page. The user's vertical shift is added and the printer's physical offset
                ' removed, so labels land at the same place on any printer.
                y = 15 + (60 * (HAUTEUR_MM / 297)) + Barcode.Form1.DECALAGE_VERTICAL - DECALAGEY_IMPRIMANTE
                If LargeurMesuree <> 0 Then
                    largeur = LargeurMesuree
                Else
                    ' Without a measured width, the frame uses half of the fixed width for this
                    ' size.
                    largeur = LARGEURFIXE / 2
                End If

                largeur = largeur * Barcode.Form1.COEFCADREX
                Dim nb_colonnes_possibles As Integer
                nb_colonnes_possibles = Form1.CalculNbColonnes(x, PASX, largeur, LARGEUR_MM)
                ' The column count is whatever fits on the page, capped by the number of columns
                ' the user asked for.
                nbcolonnes = Min(nb_colonnes_possibles, Barcode.Form1.NBCOLONNES)

                ' Spreads the leftover width evenly over nbcolonnes + 1 gaps, so the outer margins
                ' equal the gaps between columns. For example, 827 units of width with 3 frames of
                ' 185 leaves 272, so each gap is 68 and the column step PASX is 253.
                x = (LARGEUR_MM * 3.94 - nbcolonnes * largeur) / (nbcolonnes + 1)
                PASX = largeur + x

                PASY = Form1.calcul_Pas_y(fontcodebarre, COEFCADREY, intervalletitre, Barcode.Form1.ESPACECOMMENTAIRE, DECCOM)
                ' Frames per page is the number of rows that fit vertically from y in steps of
                ' PASY, multiplied by the number of columns. The page-break test compares this
                ' with CADRES_SUR_PAGE.
                nbcadresparpage = Form1.CalculNbLignes(y, PASY, HAUTEUR_MM) * nbcolonnes

            ' Same layout as size 1, with a larger font and fixed width. Its top offset starts
            ' from 10 instead of 15.
            Case 2
                FONT_CODE_BARRE = 36
                If CODEPLUSLONG Then coef = 1.2
                LARGEURFIXE = 450 * coef
                FONTSIZE_TITRE = 10
                DECCOM = 14
                fontcodebarre = New Font(TypeCodeEnCours_WINDOWS, FONT_CODE_BARRE, FontStyle.Regular)

                If NbreChiffres > 24 Then
                    taille_code = e.Graphics.MeasureString(CodeBarre, fontcodebarre)
                    LargeurMesuree = taille_code.Width * 1.2
                End If

                x = 0.04 * LARGEUR_MM * 3.94
                y = 10 + (60 * (HAUTEUR_MM / 297)) + Barcode.Form1.DECALAGE_VERTICAL - DECALAGEY_IMPRIMANTE
                If LargeurMesuree <> 0 Then
                    largeur = LargeurMesuree
                Else
                    largeur = LARGEURFIXE / 2
                End If

                largeur = largeur * Barcode.Form1.COEFCADREX
                Dim nb_colonnes_possibles As Integer
                nb_colonnes_possibles = Form1.CalculNbColonnes(x, PASX, largeur, LARGEUR_MM)
                nbcolonnes = Min(nb_colonnes_possibles, Barcode.Form1.NBCOLONNES)
                x = (LARGEUR_MM * 3.94 - nbcolonnes * largeur) / (nbcolonnes + 1)
                PASX = largeur + x
                PASY = Form1.calcul_Pas_y(fontcodebarre, COEFCADREY, intervalletitre, Barcode.Form1.ESPACECOMMENTAIRE, DECCOM)
                nbcadresparpage = Form1.CalculNbLignes(y, PASY, HAUTEUR_MM) * nbcolonnes

            ' From this size on, a measured width is used as is, without the extra 20%, and long
            ' 128 codes shrink the left margin to 80% before the columns are fitted.
            Case 3
                FONT_CODE_BARRE = 40
                If CODEPLUSLONG Then coef = 1.2
                LARGEURFIXE = 570 * coef
                FONTSIZE_TITRE = 11
                DECCOM = 14
                fontcodebarre = New Font(TypeCodeEnCours_WINDOWS, FONT_CODE_BARRE, FontStyle.Regular)

                If NbreChiffres > 24 Then
                    taille_code = e.Graphics.MeasureString(CodeBarre, fontcodebarre)
                    LargeurMesuree = taille_code.Width

                End If

                x = 0.04 * LARGEUR_MM * 3.94
                If CODEPLUSLONG Then x = x * 0.8
                y = 10 + (55 * (HAUTEUR_MM / 297)) + Barcode.Form1.DECALAGE_VERTICAL - DECALAGEY_IMPRIMANTE

                If LargeurMesuree <> 0 Then
                    largeur = LargeurMesuree
                Else
                    largeur = LARGEURFIXE / 2
                End If

                largeur = largeur * Barcode.Form1.COEFCADREX
                Dim nb_colonnes_possibles As Integer
                nb_colonnes_possibles = Form1.CalculNbColonnes(x, PASX, largeur, LARGEUR_MM)
                nbcolonnes = Min(nb_colonnes_possibles, Barcode.Form1.NBCOLONNES)
                x = (LARGEUR_MM * 3.94 - nbcolonnes * largeur) / (nbcolonnes + 1)
                PASX = largeur + x

                PASY = Form1.calcul_Pas_y(fontcodebarre, COEFCADREY, intervalletitre, Barcode.Form1.ESPACECOMMENTAIRE, DECCOM)
                nbcadresparpage = Form1.CalculNbLignes(y, PASY, HAUTEUR_MM) * nbcolonnes

            Case 4
                FONT_CODE_BARRE = 60

                If CODEPLUSLONG Then coef = 1.2
                LARGEURFIXE = 750 * coef
                FONTSIZE_TITRE = 14
                DECCOM = 18
                fontcodebarre = New Font(TypeCodeEnCours_WINDOWS, FONT_CODE_BARRE, FontStyle.Regular)


                ' At this size the rendered string is measured once the code has more than 18
                ' characters.
                If NbreChiffres > 18 Then
                    taille_code = e.Graphics.MeasureString(CodeBarre, fontcodebarre)
                    LargeurMesuree = taille_code.Width
                End If
                x = 0.04 * LARGEUR_MM * 3.94
                If CODEPLUSLONG Then x = x * 0.8
                y = 10 + (55 * (HAUTEUR_MM / 297)) + Barcode.Form1.DECALAGE_VERTICAL - DECALAGEY_IMPRIMANTE
                If LargeurMesuree <> 0 Then
                    largeur = LargeurMesuree
                Else
                    largeur = LARGEURFIXE / 2
                End If

                largeur = largeur * Barcode.Form1.COEFCADREX
                Dim nb_colonnes_possibles As Integer
                nb_colonnes_possibles = Form1.CalculNbColonnes(x, PASX, largeur, LARGEUR_MM)
                nbcolonnes = Min(nb_colonnes_possibles, Barcode.Form1.NBCOLONNES)
                x = (LARGEUR_MM * 3.94 - nbcolonnes * largeur) / (nbcolonnes + 1)
                PASX = largeur + x
                PASY = Form1.calcul_Pas_y(fontcodebarre, COEFCADREY, intervalletitre, Barcode.Form1.ESPACECOMMENTAIRE, DECCOM)
                nbcadresparpage = Form1.CalculNbLignes(y, PASY, HAUTEUR_MM) * nbcolonnes

            ' The largest size measures any code longer than 14 characters. It also uses a much
            ' smaller height-dependent top offset: 15 × (height / 297) instead of 55 or 60.
            Case 5
                FONT_CODE_BARRE = 72
                If CODEPLUSLONG Then coef = 1.25
                LARGEURFIXE = 850 * coef
                FONTSIZE_TITRE = 16
                DECCOM = 22
                fontcodebarre = New Font(TypeCodeEnCours_WINDOWS, FONT_CODE_BARRE, FontStyle.Regular)

                If NbreChiffres > 14 Then
                    taille_code = e.Graphics.MeasureString(CodeBarre, fontcodebarre)
                    LargeurMesuree = taille_code.Width
                End If

                x = 0.04 * LARGEUR_MM * 3.94
                If CODEPLUSLONG Then x = x * 0.8
                y = 10 + (15 * (HAUTEUR_MM / 297)) + Barcode.Form1.DECALAGE_VERTICAL - DECALAGEY_IMPRIMANTE
                If LargeurMesuree <> 0 Then
                    largeur = LargeurMesuree
                Else
                    largeur = LARGEURFIXE / 2
                End If

                largeur = largeur * Barcode.Form1.COEFCADREX

                Dim nb_colonnes_possibles As Integer
                nb_colonnes_possibles = Form1.CalculNbColonnes(x, PASX, largeur, LARGEUR_MM)
                nbcolonnes = Min(nb_colonnes_possibles, Barcode.Form1.NBCOLONNES)
                x = (LARGEUR_MM * 3.94 - nbcolonnes * largeur) / (nbcolonnes + 1)
                PASX = largeur + x
                PASY = Form1.calcul_Pas_y(fontcodebarre, COEFCADREY, intervalletitre, Barcode.Form1.ESPACECOMMENTAIRE, DECCOM)
                nbcadresparpage = Form1.CalculNbLignes(y, PASY, HAUTEUR_MM) * nbcolonnes
        End Select

        Dim penCadre As New Pen(Drawing.Color.LightGray)
        ' Top-left corner of the frame being drawn. It starts at the computed margins on every
        ' call, so each page begins at the top left.
        Dim xparapport As Single = x
        Dim yparapport As Single = y
        ' Frames drawn on this page. A count that divides exactly by nbcolonnes starts a new row
        ' of frames.
        Dim compteurditerations As Integer = 0
        ' Walks the grid from the row where the previous page stopped. Rows are skipped when their
        ' copy count comes out as 0.
        Do While LIGNECOURANTE < nbcodes

            Dim ChaineCode As String = ""
            ' The encoded string is cleared for each row, so a row of unknown type draws an empty
            ' barcode rather than the previous row's.
            CodeBarre = ""

            Dim Titre As String = ""
            Dim Commentaire As String = ""
            Dim CodeTexte As String = ""
            Try

                ' If the Code or Type cell is empty, ToString throws, and the outer Catch sets the
                ' copy count to 0 so the row is skipped.
                ChaineCode = DataGridViewCode.Rows(LIGNECOURANTE).Cells("Code").Value.ToString
                TypeCodeEnCours = DataGridViewCode.Rows(LIGNECOURANTE).Cells("Type").Value.ToString

                Select Case TypeCodeEnCours
                    Case "EAN 8", "EAN 13"
                        TypeCodeEnCours_WINDOWS = "Code EAN13"
                    Case "EAN 128", "CODE 128"
                        TypeCodeEnCours_WINDOWS = "Code 128"
                End Select

                ' The font is recreated per row because rows may mix EAN and 128 types, which use
                ' different font families.
                fontcodebarre = New Font(TypeCodeEnCours_WINDOWS, FONT_CODE_BARRE, FontStyle.Regular)

                Select Case TypeCodeEnCours
                    Case "EAN 8"
                        ' An 8-character entry is cut to its first 7 characters before Form1.EAN8
                        ' encodes it. Shorter entries pass unchanged. EAN 13 does the same with 13
                        ' and 12.
                        If ChaineCode.Length = 8 Then ChaineCode = Mid(ChaineCode, 1, 7)
                        CodeBarre = Form1.EAN8(ChaineCode)

                    Case "EAN 13"
                        If ChaineCode.Length = 13 Then ChaineCode = Mid(ChaineCode, 1, 12)
                        CodeBarre = Form1.EAN13(ChaineCode)

                    Case "EAN 128"
                        CodeBarre = Form1.EAN128(ChaineCode)
                        ' Only the 128 types keep the plain code text, which is printed under the
                        ' bars.
                        CodeTexte = ChaineCode

                    Case "CODE 128"
                        CodeBarre = Form1.Code128(ChaineCode)
                        CodeTexte = ChaineCode

                End Select

                Try
                    ' Val reads the leading number: "3 labels" gives 3, "abc" gives 0, and "2.5"
                    ' is rounded to 2 when stored in the Integer.
                    NOMBRECODES = Val(DataGridViewCode.Rows(LIGNECOURANTE).Cells("Nombre").Value.ToString)


                    ' A zero that did not come from an explicit "0" (text, blank or unparsable)
                    ' becomes one copy. An explicit "0" keeps the row from printing, and an empty
                    ' cell falls into the Catch and also gives 1.
                    If NOMBRECODES = 0 And Trim(DataGridViewCode.Rows(LIGNECOURANTE).Cells("Nombre").Value.ToString) <> "0" Then NOMBRECODES = 1
                Catch ex As Exception
                    NOMBRECODES = 1
                End Try
                Try
                    ' A missing title or comment prints as empty text rather than skipping the
                    ' row.
                    Titre = DataGridViewCode.Rows(LIGNECOURANTE).Cells("Titre").Value.ToString
                Catch ex As Exception
                    Titre = ""
                End Try

                Try
                    Commentaire = DataGridViewCode.Rows(LIGNECOURANTE).Cells("Commentaire").Value.ToString
                Catch ex As Exception
                    Commentaire = ""
                End Try


            Catch ex As Exception
                NOMBRECODES = 0
            End Try


            ' The row index moves on before the row's copies are drawn. The page-break branch
            ' steps it back when copies of this row remain.
            LIGNECOURANTE += 1

            ' The loop starts after the copies already drawn on an earlier page. With Nombre 5 and
            ' 3 already printed, this page starts at copy 4.
            For i As Integer = LIGNECOURANTE_OCCURENCE + 1 To NOMBRECODES

                LIGNECOURANTE_OCCURENCE += 1

                ' Int(n / c) = n / c holds only when the frame count is a multiple of the column
                ' count. Such a frame goes back to the left margin and one row step down, except
                ' the very first frame; any other frame moves one column step right. With 3
                ' columns, frames 0, 3 and 6 start rows.
                If (Int(compteurditerations / nbcolonnes) = (compteurditerations / nbcolonnes)) Then
                    ' etape de controle du decalage        
                    xparapport = x
                    If compteurditerations > 0 Then
                        yparapport += PASY
                    End If
                Else
                    xparapport += PASX
                End If

                Dim MYHEIGHT As Single


                ' Barcode height is the font's line height with a 2% pad, scaled by 96 / DPIY.
                ' With DPIY at 96 the scale is 1, and only the pad applies.
                MYHEIGHT = fontcodebarre.GetHeight() * 1.02 * (96 / Barcode.Form1.DPIY)

                Dim marge_AUDESSUS_TITRE = 0
                Dim marge_AUDESSUS_COM = 0
                Dim marge_ENDESSOUS_code_barre = 0

                Dim fonttitre As Font
                Dim TAILLE_POLICE As Single


                If PremiereImpression = True Then

                    If Barcode.Form1.FONT_SIZE_TITRE >= 11 Then
                        ' Title size is the size's base title size shifted by the user's distance
                        ' from 11, kept within base − 6 and base + 20. With base 11, a user size
                        ' of 14 gives 14; with base 8, a user size of 40 gives 28 instead of 37.
                        TAILLE_POLICE = Min((FONTSIZE_TITRE + (Barcode.Form1.FONT_SIZE_TITRE - 11)), FONTSIZE_TITRE + 20)
                    Else
                        TAILLE_POLICE = Max((FONTSIZE_TITRE + (Barcode.Form1.FONT_SIZE_TITRE - 11)), FONTSIZE_TITRE - 6)
                    End If

                    fonttitre = New Font(Barcode.Form1.FONT_TITRE, TAILLE_POLICE, FontStyle.Regular)
                    ' Title box as wide as the frame and 100 units high, centred by drawFormat.
                    ' DECALAGE_HORIZONTAL shifts every element of the frame by the same amount.
                    Dim fragment_titre As New RectangleF(xparapport + Barcode.Form1.DECALAGE_HORIZONTAL, yparapport + 2, largeur, 100)
                    e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                    e.Graphics.DrawString(Titre, fonttitre, couleur_titre, fragment_titre, drawFormat)
                    fonttitre.Dispose()
                    ' The barcode is placed below the title by fourteen times the title spacing.
                    marge_AUDESSUS_TITRE = (intervalletitre * 14)
                End If



                Dim fragmentcode As New RectangleF(xparapport + Barcode.Form1.DECALAGE_HORIZONTAL, yparapport + marge_AUDESSUS_TITRE, largeur, MYHEIGHT)
                e.Graphics.TextRenderingHint = System.Drawing.Text.TextRenderingHint.AntiAlias
                e.Graphics.DrawString(CodeBarre, fontcodebarre, couleur_code, fragmentcode, drawFormat)
                ' The human-readable text goes right under the bars. Its height allowance, DECCOM
                ' plus a fixed 2, is added to the space above the comment, so the comment clears
                ' it.
                If TypeCodeEnCours = "EAN 128" Or TypeCodeEnCours = "CODE 128" Then
                    Const DECALAGEOCR = 2

                    '*****************************************************************
                    'Imprime le texte sous le code barre
                    '*****************************************************************
                    Dim FONTPOLICE_CODE_TEXTE As New Font("Arial", FONTSIZE_TITRE, FontStyle.Regular)
                    Dim r As New RectangleF(xparapport + Barcode.Form1.DECALAGE_HORIZONTAL, yparapport + MYHEIGHT + marge_AUDESSUS_TITRE, largeur, 100)
                    e.Graphics.DrawString(CodeTexte, FONTPOLICE_CODE_TEXTE, couleur_code, r, drawFormat)
                    FONTPOLICE_CODE_TEXTE.Dispose()
                    marge_ENDESSOUS_code_barre = DECALAGEOCR + DECCOM
                    '*****************************************************************
                End If
                ' The comment starts 1.3 times the user's comment spacing below the elements above
                ' it.
                marge_AUDESSUS_COM = 1.3 * Barcode.Form1.ESPACECOMMENTAIRE

                If SecondeImpression Then

                    If Barcode.Form1.FONT_SIZE_COMMENTAIRE >= 11 Then
                        ' The comment size uses the same clamp as the title, also based on
                        ' FONTSIZE_TITRE, so both texts scale together with the barcode size.
                        TAILLE_POLICE = Min((FONTSIZE_TITRE + (Barcode.Form1.FONT_SIZE_COMMENTAIRE - 11)), FONTSIZE_TITRE + 20)
                    Else
                        TAILLE_POLICE = Max((FONTSIZE_TITRE + (Barcode.Form1.FONT_SIZE_COMMENTAIRE - 11)), FONTSIZE_TITRE - 6) 'Commentaire
                    End If

                    Dim fontCommentaire As New Font(Barcode.Form1.FONT_COMMENTAIRE, TAILLE_POLICE, FontStyle.Regular)
                    Dim fragmentCommentaire As New RectangleF(xparapport + Barcode.Form1.DECALAGE_HORIZONTAL, yparapport + MYHEIGHT + marge_AUDESSUS_TITRE + marge_AUDESSUS_COM + marge_ENDESSOUS_code_barre, largeur, 100)
                    e.Graphics.DrawString(Commentaire, fontCommentaire, couleur_commentaire, fragmentCommentaire, drawFormat)
                    fontCommentaire.Dispose()
                End If


                If (Barcode.Form1.CADRE_AUTOUR = "1") Then
                    Dim MXY1, MXY2 As Single
                    MXY1 = largeur
                    ' Frame height is the stacked content height plus 10 and DECCOM, multiplied by
                    ' COEFCADREY. The top is raised by half of the added height so the frame grows
                    ' equally above and below. For a content height of 100 and a factor of 1.2,
                    ' the height is 120 and the top moves up 10 (plus the fixed 2).
                    MXY2 = (MYHEIGHT + marge_AUDESSUS_TITRE + marge_AUDESSUS_COM + 10 + DECCOM + marge_ENDESSOUS_code_barre) * COEFCADREY 'HAUTEUR DU CADRE
                    e.Graphics.DrawRectangle(penCadre, xparapport + Barcode.Form1.DECALAGE_HORIZONTAL, yparapport - 2 - (MYHEIGHT + marge_AUDESSUS_TITRE + marge_AUDESSUS_COM + 10 + DECCOM + marge_ENDESSOUS_code_barre) * (COEFCADREY - 1) / 2, MXY1, MXY2)
                End If

                marge_AUDESSUS_TITRE = 0
                marge_AUDESSUS_COM = 0
                marge_ENDESSOUS_code_barre = 0

                CADRES_SUR_PAGE += 1

                ' Cleared after each frame. It becomes True only in the page-break branch.
                e.HasMorePages = False

                CADRES_IMPRIMES += 1


                ' The page is full once it holds nbcadresparpage frames. A new page is requested
                ' only if work remains: more rows, or copies of the last row still due. A job that
                ' fills the last page exactly therefore ends without a blank page.
                If CADRES_SUR_PAGE > (nbcadresparpage - 1) And (LIGNECOURANTE < nbcodes Or (LIGNECOURANTE = nbcodes And LIGNECOURANTE_OCCURENCE < NOMBRECODES)) Then
                    ' If copies of this row remain, the row index steps back so the next call
                    ' rereads the same row and resumes after LIGNECOURANTE_OCCURENCE. Otherwise
                    ' the copy counter is cleared so the next row starts at its first copy.
                    If LIGNECOURANTE_OCCURENCE < NOMBRECODES Then
                        LIGNECOURANTE -= 1
                    Else
                        LIGNECOURANTE_OCCURENCE = 0
                    End If
                    e.HasMorePages = True
                    CADRES_SUR_PAGE = 0
                    couleur_code.Dispose() : couleur_titre.Dispose() : couleur_commentaire.Dispose() : penCadre.Dispose()

                    Exit Sub
                End If
                compteurditerations += 1
            Next

            ' The row is finished, so the next row's copies are counted from 1.
            LIGNECOURANTE_OCCURENCE = 0

        Loop
        ' End of the job. All position fields return to 0, so the next preview or print starts at
        ' the first row with an empty page.
        e.HasMorePages = False
        LIGNECOURANTE_OCCURENCE = 0
        LIGNECOURANTE = 0
        CADRES_IMPRIMES = 0
        CADRES_SUR_PAGE = 0
        couleur_code.Dispose() : couleur_titre.Dispose() : couleur_commentaire.Dispose() : penCadre.Dispose()

    End Sub

    ''' <summary>
    ''' Returns the longest code in the grid, skipping empty Code cells. The strict comparison keeps
    ''' the earliest of several codes of equal length, and an empty string is returned when no row
    ''' has a code.
    ''' </summary>
    Private Function CodeLePluslong() As String
        Dim CODEVRAI As String = ""
        Dim i As Integer = 0
        Dim LONGUEURMAX As Integer = 0

        Dim LONGUEURCOURANTE As Integer
        For i = 0 To DataGridViewCode.RowCount - 1
            If Not DataGridViewCode.Rows(i).Cells("Code").Value Is Nothing Then
                LONGUEURCOURANTE = DataGridViewCode.Rows(i).Cells("Code").Value.ToString.Length
                If LONGUEURCOURANTE > LONGUEURMAX Then
                    LONGUEURMAX = LONGUEURCOURANTE
                    CODEVRAI = DataGridViewCode.Rows(i).Cells("Code").Value.ToString
                End If
            End If

        Next
        Return CODEVRAI
    End Function

    ''' <summary>
    ''' Applies the same document settings as the preview, then prints directly.
    ''' StandardPrintController replaces the default controller, so no printing-progress dialog is
    ''' shown. Each page is still produced by pDoc_PrintPage.
    ''' </summary>
    Sub Impression_tableau()
        pDoc.DefaultPageSettings.PaperSize = New System.Drawing.Printing.PaperSize
        pDoc.PrinterSettings.PrinterName = Barcode.Form1.IMPRIMANTE
        pDoc.DefaultPageSettings.PrinterResolution = New System.Drawing.Printing.PrinterResolution With {.X = pDoc.PrinterSettings.DefaultPageSettings.PrinterResolution.X, .Y = pDoc.PrinterSettings.DefaultPageSettings.PrinterResolution.Y}
        pDoc.DefaultPageSettings.PrinterResolution.Kind = Barcode.Form1.QUALITE_IMPRESSION
        pDoc.DefaultPageSettings.PaperSize.Height = Barcode.Form1.HAUTEUR_PAGE * 3.94 * 10
        pDoc.DefaultPageSettings.PaperSize.Width = Barcode.Form1.LARGEUR_PAGE * 3.94 * 10  'impression portrait

        With psd
            .Document = pDoc
            .PageSettings.Landscape = (Not Barcode.Form1.FORMAT_PORTRAIT)
            .PageSettings = pDoc.DefaultPageSettings

        End With
        pDoc.PrintController = New System.Drawing.Printing.StandardPrintController()
        pDoc.Print()
    End Sub

    Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Close raises FormClosing, whose handler cancels it and hides the form instead.
        Close()
    End Sub

    ''' <summary>
    ''' Activated fires each time the form gains focus, so the flag limits this copy of the main
    ''' form's chosen type to the first time. If several of these buttons are checked, the last one
    ''' tested wins.
    ''' </summary>
    Private Sub Tableau_Activated(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        If PREMIERLANCEMENT Then
            PREMIERLANCEMENT = False
            If Barcode.Form1.RadioButtonEAN8.Checked Then TYPECODECOURANT = "EAN 8"
            If Barcode.Form1.RadioButtonEAN13.Checked Then TYPECODECOURANT = "EAN 13"
            If Barcode.Form1.RadioButtonEAN128.Checked Then TYPECODECOURANT = "EAN 128"
            If Barcode.Form1.RadioButtonCode128.Checked Then TYPECODECOURANT = "CODE 128"

        End If

    End Sub


    ''' <summary>
    ''' Closing is turned into hiding, so the form instance and the grid rows it holds stay
    ''' available when the form is shown again.
    ''' </summary>
    Private Sub Tableau_FormClosing(ByVal eventSender As Object, ByVal eventArgs As System.Windows.Forms.FormClosingEventArgs) Handles MyBase.FormClosing

        Me.Hide()
        eventArgs.Cancel = True

    End Sub

    Private Sub Tableau_GiveFeedback(ByVal sender As System.Object, ByVal e As System.Windows.Forms.GiveFeedbackEventArgs) Handles MyBase.GiveFeedback

    End Sub

    Private Sub Tableau_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Mono makes the form's BindingContext when a Type cell is first edited, and rebinding the
        ' grid then ends that edit with the cell emptied and the first row current; it is made here.
        BindingContext = New BindingContext()
        ' Tooltip delays are in milliseconds: a tip appears after 0.4 s, stays 9 s, and reappears
        ' 0.6 s after moving to another control.
        ToolTip1.IsBalloon = True
        ToolTip1.UseAnimation = True
        ToolTip1.AutoPopDelay = 9000
        ToolTip1.InitialDelay = 400
        ToolTip1.ReshowDelay = 600
        ' Centres this form over the main form: left = Form1.Left + (Form1.Width − Me.Width) / 2,
        ' with the same rule for top.
        Me.Left = (Form1.Width + 2 * Form1.Left - Me.Width) / 2
        Me.Top = (Form1.Height + 2 * Form1.Top - Me.Height) / 2
    End Sub


    ''' <summary>
    ''' Adds a row after the last one, with the last row's type already filled in, and opens the new
    ''' row's Type cell for editing. On an empty grid it inserts a first row whose type is the one
    ''' taken from the main form. A grid of 15 or more visible rows is refused under two licence
    ''' conditions, each with its own message.
    ''' </summary>
    Private Sub BindingNavigatorAddNewItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorAddNewItem.Click

        ' Commits the cell being edited, so the copied type includes any change still being typed.
        DataGridViewCode.EndEdit()
        Dim ROWINI As Integer

        Dim idRowCount As Integer = DataGridViewCode.Rows.GetRowCount(DataGridViewElementStates.Visible)
        If idRowCount > 0 Then
            If (Form1.Combo_Code.Tag = "0" Or Form1.STATUTLICENCE = 1) Then
                ' More than 14 visible rows means 15 already exist. Answering Yes opens the main
                ' form's full-version menu item, and in both cases no row is added.
                If DataGridViewCode.Rows.GetRowCount(DataGridViewElementStates.Visible) > 14 Then
                    Dim reponse As String = MsgBox("The trial version is limited to 15 rows" & vbCrLf & "To remove this limitation, you must purchase the full version (unlimited number of rows)." & vbCrLf & "Do you want to buy the full version now?", MsgBoxStyle.YesNo, "Trial version")
                    If reponse = vbYes Then
                        Form1.VersionComplèteToolStripMenuItem.PerformClick()
                    End If
                    Exit Sub
                End If
            End If

            ' With licence status 3 and both VCOMP and vval False, the 15-row cap applies through
            ' Showmsgpi instead.
            If Form1.STATUTLICENCE = 3 Then
                If Form1.VCOMP = False Then
                    If Form1.vval = False Then
                        If DataGridViewCode.Rows.GetRowCount(DataGridViewElementStates.Visible) > 14 Then

                            Showmsgpi()
                            Exit Sub

                        End If

                    End If
                End If

            End If

            ' Moves to the last row so that the new row is inserted after it, whatever cell was
            ' current before.
            DataGridViewCode.CurrentCell = DataGridViewCode(0, (DataGridViewCode.RowCount - 1))
            ROWINI = DataGridViewCode.CurrentCell.RowIndex
            DataGridViewCode.Rows.Insert(ROWINI + 1)

            ' Cell 0 is the type column, so the new row inherits the last row's barcode type.
            DataGridViewCode.Rows(ROWINI + 1).Cells(0).Value = DataGridViewCode.Rows(ROWINI).Cells(0).Value
            DataGridViewCode.Rows(ROWINI + 1).Selected = True
            DataGridViewCode.CurrentCell = DataGridViewCode.Rows(ROWINI + 1).Cells("Type")
            DataGridViewCode.BeginEdit(False)

        Else
            DataGridViewCode.Rows.Insert(0)
            DataGridViewCode.Rows(0).Cells(0).Value = TYPECODECOURANT
        End If
    End Sub

    ''' <summary>
    ''' Deletes the rows containing the selection after one confirmation. A single row is removed by
    ''' the current cell's index; several are removed one by one from SelectedRows.
    ''' </summary>
    Private Sub BindingNavigatorDeleteItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigatorDeleteItem.Click

        Dim idRowCount As Integer = DataGridViewCode.Rows.GetRowCount(DataGridViewElementStates.Visible)
        If idRowCount > 0 Then
            ' Turns any selected cell into a selection of its whole row, so rows touched by a cell
            ' selection are counted and deleted as rows.
            For i As Integer = 0 To DataGridViewCode.RowCount - 1
                For j As Integer = 0 To DataGridViewCode.ColumnCount - 1
                    If DataGridViewCode.Rows(i).Cells(j).Selected = True Then
                        DataGridViewCode.Rows(i).Selected = True
                        Exit For
                    End If
                Next
            Next

            Dim SelectedRowCount As Integer = DataGridViewCode.SelectedRows.Count
            Dim indice As Integer, reponse As MsgBoxResult

            If SelectedRowCount < 2 Then
                indice = DataGridViewCode.CurrentCell.RowIndex
                reponse = MsgBox("Delete the selected row ?", MsgBoxStyle.YesNo, "Confirmation")
                If reponse = vbYes Then DataGridViewCode.Rows.RemoveAt(indice)
            Else
                reponse = MsgBox("Delete the " & SelectedRowCount.ToString & " selected rows ?", MsgBoxStyle.YesNo Or MsgBoxStyle.Critical, "Confirmation")
                If reponse = vbYes Then

                    For Each OneRow As DataGridViewRow In DataGridViewCode.SelectedRows
                        DataGridViewCode.Rows.Remove(OneRow)
                    Next
                End If
            End If

        End If
    End Sub

    ''' <summary>
    ''' Opens a .tab data sheet. The starting folder is the last one used, kept through GetSetting
    ''' and SaveSetting under key CHTB, with a DataSheet folder under local application data as the
    ''' default.
    ''' </summary>
    Private Sub Ouvrir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Ouvrir.Click

        Dim rep As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\BarcodeExpress\DataSheet"
        Dim EmplacementFichier As String = GetSetting("gxname", "nor", "CHTB", rep)

        OpenFileDialog1.InitialDirectory = EmplacementFichier
        With OpenFileDialog1
            .RestoreDirectory = False
            .FileName = ""
            .Title = "Open data sheet"
            .Filter = "DataSheet|*.tab"
            .Multiselect = False
            .CheckFileExists = True
            .ValidateNames = True
            .AddExtension = True
        End With

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            SaveSetting("gxname", "nor", "CHTB", System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName))
            OuvrirFichierTableau(OpenFileDialog1.FileName)
        End If

    End Sub


    ''' <summary>
    ''' Loads a .tab file written by Enregistrer_Click into the grid. Five header lines name the
    ''' columns, four blank lines follow, then each record is five value lines followed by four
    ''' blank lines. Values go into cells named by the header lines, so the columns in the file may
    ''' come in any order.
    ''' </summary>
    Sub OuvrirFichierTableau(ByVal Fname As String)

        Dim PREMIERELECTURE As Boolean = True
        Dim letitre As Boolean = False
        Dim j As Integer
        j = 0

        Dim hd1, hd2, hd3, hd4, hd5 As String
        Dim FichierTableau As System.IO.StreamReader
        Try
            FichierTableau = System.IO.File.OpenText(Fname)
        Catch ex As Exception
            MsgBox(ex.Message)
            Exit Sub
        End Try
        ' The grid is cleared only after the file has opened. A failed open leaves the current
        ' rows untouched.
        DataGridViewCode.Rows.Clear()
        Try
            hd1 = FichierTableau.ReadLine
            hd2 = FichierTableau.ReadLine
            hd3 = FichierTableau.ReadLine
            hd4 = FichierTableau.ReadLine
            hd5 = FichierTableau.ReadLine

            ' Skips the four blank lines written after the header.
            FichierTableau.ReadLine()
            FichierTableau.ReadLine()
            FichierTableau.ReadLine()
            FichierTableau.ReadLine()

            ' Peek returns -1 at the end of the stream, so a record starts only while unread text
            ' remains. Lines missing from a truncated last record read as Nothing.
            Do While FichierTableau.Peek <> -1

                DataGridViewCode.Rows.Add()
                DataGridViewCode.Rows(j).Cells(hd1).Value = FichierTableau.ReadLine
                DataGridViewCode.Rows(j).Cells(hd2).Value = FichierTableau.ReadLine
                DataGridViewCode.Rows(j).Cells(hd3).Value = FichierTableau.ReadLine
                DataGridViewCode.Rows(j).Cells(hd4).Value = FichierTableau.ReadLine
                DataGridViewCode.Rows(j).Cells(hd5).Value = FichierTableau.ReadLine

                ' Skips the four blank separator lines after each record.
                FichierTableau.ReadLine()
                FichierTableau.ReadLine()
                FichierTableau.ReadLine()
                FichierTableau.ReadLine()

                j += 1
                ' Once 15 rows are loaded under the row-cap conditions, loading stops. Yes leaves
                ' through Exit Try after opening the full-version item, No leaves the loop, and
                ' both keep the rows already loaded and reach the Close below.
                If (Form1.Combo_Code.Tag = "0" Or Form1.STATUTLICENCE = 1) Then
                    If DataGridViewCode.Rows.GetRowCount(DataGridViewElementStates.Visible) > 14 Then
                        Dim reponse As String = MsgBox("The trial version is limited to 15 rows" & vbCrLf & "To remove this limitation, you must purchase the full version (unlimited number of rows)." & vbCrLf & "Do you want to buy the full version now?", MsgBoxStyle.YesNo, "Trial version")
                        If reponse = vbYes Then
                            Form1.VersionComplèteToolStripMenuItem.PerformClick()
                            Exit Try
                        Else
                            Exit Do
                        End If
                    End If
                End If
            Loop
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

        FichierTableau.Close()

    End Sub

    ''' <summary>
    ''' Saves the grid as a .tab file that OuvrirFichierTableau can read back: every column name on
    ''' its own line, four blank lines, then each row's cell values one per line, each row followed
    ''' by four blank lines.
    ''' </summary>
    Private Sub Enregistrer_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Enregistrer.Click

        If DataGridViewCode.RowCount = 0 Then
            MsgBox("No data to save", MsgBoxStyle.Information, "Barcode Express")
            Exit Sub
        End If
        SaveFileDialog1.Filter = "Table (*.tab)|*.tab"
        Dim rep As String = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\BarcodeExpress\DataSheet"
        Dim EmplacementFichier As String = GetSetting("gxname", "nor", "CHTB", rep)
        SaveFileDialog1.InitialDirectory = EmplacementFichier
        SaveFileDialog1.FilterIndex = 2
        SaveFileDialog1.Title = "Save as"

        Dim FichierTableau As System.IO.StreamWriter

        If SaveFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Commits a pending edit, so the cell being typed is saved too.
            DataGridViewCode.EndEdit()
            Dim NOMFICHIER As String = SaveFileDialog1.FileName
            SaveSetting("gxname", "nor", "CHTB", System.IO.Path.GetDirectoryName(SaveFileDialog1.FileName))
            Try

                FichierTableau = System.IO.File.CreateText(NOMFICHIER)
                Dim Y As Integer
                Dim X As Integer
                For X = 0 To DataGridViewCode.ColumnCount - 1
                    FichierTableau.WriteLine(DataGridViewCode.Columns(X).Name)
                Next

                FichierTableau.WriteLine("")
                FichierTableau.WriteLine("")
                FichierTableau.WriteLine("")
                FichierTableau.WriteLine("")

                For Y = 0 To DataGridViewCode.RowCount - 1

                    For X = 0 To DataGridViewCode.ColumnCount - 1

                        ' WriteLine(Object) writes the value's text, and an empty cell gives an
                        ' empty line, so every record keeps the same number of lines.
                        FichierTableau.WriteLine(DataGridViewCode.Rows(Y).Cells(X).Value)
                    Next

                    FichierTableau.WriteLine("")
                    FichierTableau.WriteLine("")
                    FichierTableau.WriteLine("")
                    FichierTableau.WriteLine("")

                Next

                FichierTableau.Close()

            Catch er As Exception
                ' The writer may still be Nothing if CreateText failed, so it is closed only when
                ' it exists.
                If FichierTableau IsNot Nothing Then FichierTableau.Close()
                MsgBox(er.Message)
            End Try
        End If

    End Sub

    Private Sub DataGridViewCode_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridViewCode.CellContentClick

    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton3.Click
        Dim r As DialogResult
        If DataGridViewCode.RowCount > 0 Then
            ' Confirmation is asked only when there is something to delete. Button2 (No) is the
            ' default, so pressing Enter keeps the data.
            r = MessageBox.Show("Are you sure you want to delete ALL THE DATA?", "Confirmation", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button2)

            If r = Windows.Forms.DialogResult.No Then Exit Sub
        End If
        DataGridViewCode.Rows.Clear()
    End Sub

    Private Sub ToolStripSplitButton1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripSplitButton1.Click
        Reglages.TabControl1.SelectTab(0)
        Reglages.ShowDialog()

    End Sub

    ''' <summary>
    ''' Appends a copy of every cell of the current row at the end of the grid and selects the copy.
    ''' It keeps the same 15-row cap and licence checks as adding a row.
    ''' </summary>
    Private Sub ToolStripButton4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton4.Click
        DataGridViewCode.EndEdit()
        If DataGridViewCode.RowCount > 0 Then
            Dim indice As Integer
            Dim indice_derniere_ligne As Integer

            If (Form1.Combo_Code.Tag = "0" Or Form1.STATUTLICENCE = 1) Then
                If DataGridViewCode.Rows.GetRowCount(DataGridViewElementStates.Visible) > 14 Then
                    Dim reponse As String = MsgBox("The trial version is limited to 15 rows" & vbCrLf & "To remove this limitation, you must purchase the full version (unlimited number of rows)." & vbCrLf & "Do you want to buy the full version now?", MsgBoxStyle.YesNo, "Trial version")
                    If reponse = vbYes Then
                        Form1.VersionComplèteToolStripMenuItem.PerformClick()
                    End If
                    Exit Sub
                End If
            End If
            If Form1.STATUTLICENCE = 3 Then
                If Form1.VCOMP = False Then
                    If Form1.vval = False Then
                        If DataGridViewCode.Rows.GetRowCount(DataGridViewElementStates.Visible) > 14 Then

                            Showmsgpi()
                            Exit Sub

                        End If

                    End If
                End If

            End If


            ' The source index is read before the add, because the new row may change which row is
            ' current.
            indice = DataGridViewCode.CurrentRow.Index
            DataGridViewCode.Rows.Add()

            indice_derniere_ligne = DataGridViewCode.Rows.Count - 1

            Dim i As Integer
            For i = 0 To DataGridViewCode.ColumnCount - 1
                DataGridViewCode.Rows(indice_derniere_ligne).Cells(i).Value = DataGridViewCode.Rows(indice).Cells(i).Value
            Next
            DataGridViewCode.CurrentCell = DataGridViewCode(0, DataGridViewCode.RowCount - 1)
            DataGridViewCode.Rows(indice_derniere_ligne).Selected = True
        End If
    End Sub

    ''' <summary>
    ''' Sends the current row to the main form and validates it there. Column 0 selects the matching
    ''' type radio button, column 1 fills the code, and columns 2 and 3 fill the title and comment.
    ''' ButtonValider is then clicked and the main form activated.
    ''' </summary>
    Private Sub Button2_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Dim i As Integer
        Dim m As Integer
        Dim TYPE_CODE As String = ""
        Dim VALEUR As String


        If DataGridViewCode.RowCount > 0 Then
            m = DataGridViewCode.CurrentRow.Index
            For i = 0 To DataGridViewCode.ColumnCount - 1

                VALEUR = DataGridViewCode.Rows(m).Cells(i).Value
                ' An empty code stops the transfer. The type radio button set in the first pass
                ' stays as chosen.
                If (i = 1 And VALEUR Is Nothing) Then

                    Exit Sub
                End If
                If i = 0 Then
                    TYPE_CODE = UCase(VALEUR)



                    Select Case TYPE_CODE
                        Case "EAN 8"
                            Form1.RadioButtonEAN8.Checked = True
                        Case "EAN 13"
                            Form1.RadioButtonEAN13.Checked = True
                        Case "EAN 128"
                            Form1.RadioButtonEAN128.Checked = True
                        Case "CODE 128"
                            Form1.RadioButtonCode128.Checked = True
                    End Select
                End If

                If i = 1 Then
                    ' The code is cut to 7 or 12 characters for EAN 8 and EAN 13, the same lengths
                    ' the printing path passes to the encoders.
                    If TYPE_CODE = "EAN 8" And VALEUR.Length > 7 Then VALEUR = Mid(VALEUR, 1, 7)
                    If TYPE_CODE = "EAN 13" And VALEUR.Length > 12 Then VALEUR = Mid(VALEUR, 1, 12)

                    Form1.Combo_Code.Text = VALEUR
                    ' Mono raises no TextChanged when the text goes back to a recent code picked from the list before another code was typed.
                    If Environment.OSVersion.Platform = PlatformID.Unix Then Form1.Combo_Code_TextChanged(Form1.Combo_Code, EventArgs.Empty)
                End If


                If i = 2 Then Form1.TxtTitre.Text = VALEUR
                If i = 3 Then Form1.TxtCommentaire.Text = VALEUR

            Next
            Form1.ButtonValider.PerformClick()
            Form1.Activate()
        End If
    End Sub

    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs)
        GenererSerie.ShowDialog()
    End Sub

    ''' <summary>
    ''' Imports rows from the first sheet of a spreadsheet through late-bound automation of an
    ''' installed OpenOffice. Headers are matched by name in the first row, data starts on the
    ''' second row and stops at the first row with both Type and Code blank, and a count of imported
    ''' rows is shown at the end. The grid is replaced, not appended to.
    ''' </summary>
    Private Sub Button_ImportOpen_Office_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_ImportOpen_Office.Click
        Dim proprietes As Object()
        Dim TypeCodeEnCours As String
        Dim valeur_code As String = ""
        Dim valeur_titre As String = ""
        Dim valeur_commentaire As String = ""
        Dim chaine_code As String = ""
        Dim valeur_nombre As String = ""
        Dim COL_TYPE As Integer
        Dim COL_CODE As Integer
        Dim li As Integer = 2
        Dim infosimportees As Integer
        Dim lignesexclues As Integer
        Dim COL_TITRE As Integer
        Dim COL_COMMENTAIRE As Integer
        Dim COL_NOMBRE As Integer
        Dim numcolonne As Integer
        proprietes = New Object() {}
        Dim VERIFICATION_OPENOFFICE As Boolean = True
        Dim BdDok_Display As Boolean = False

        infosimportees = 0
        lignesexclues = 0

        Dim Emplacement As String
        Dim EmplacementFichier As String


        Emplacement = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData) & "\BarcodeExpress\DataSheet"

        EmplacementFichier = GetSetting("gxname", "nor", "CHFE", Emplacement)

        OpenFileDialog1.Title = "Import a series of barcodes from an Open-Office file"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.InitialDirectory = EmplacementFichier

        OpenFileDialog1.Filter = "Excel or OpenOffice calc file (*.XLS;*.XLSX;*.ODS)|*.XLS;*.XLSX;*.ODS|All files (*.*)|*.*"

        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' Lets the closed dialog repaint before the slow automation starts.
            Application.DoEvents()
            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Dim FILENAME As String = OpenFileDialog1.FileName

            SaveSetting("gxname", "nor", "CHFE", System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName))

            Dim oServiceManager As Object
            Dim oSheet As Object
            Dim entete As String
            Dim oDocument As Object
            Dim oDesktop As Object

            'ouvrir open office
            Try
                ' Creating the UNO service manager fails when OpenOffice is absent. That is
                ' detected here, and the user gets an install message instead of an error.
                oServiceManager = CreateObject("com.sun.star.ServiceManager")
                oDesktop = oServiceManager.createInstance("com.sun.star.frame.Desktop")
            Catch ex As Exception
                VERIFICATION_OPENOFFICE = False

            End Try
            If VERIFICATION_OPENOFFICE = False Then
                MsgBox("This function requires OpenOffice Calc" & vbNewLine & vbNewLine & "You can install it for free from openoffice.org", MsgBoxStyle.Information, "Barcode Express")
                Exit Sub
            End If
            Try
                'charger le fichier
                oDocument = oDesktop.loadComponentFromURL(New Uri(FILENAME).AbsoluteUri, "_blank", 0, proprietes)

            Catch ex As Exception
                MsgBox("Invalid file format", MsgBoxStyle.Information, "Barcode Express")
                Exit Sub
            End Try
            oDocument.CurrentController.Frame.ContainerWindow.setVisible(False)

            Try
                oSheet = oDocument.Sheets.getByIndex(0)


            Catch ex As Exception
                MsgBox("Invalid file format", MsgBoxStyle.Information, "Barcode Express")
                oDocument.close(True)
                Exit Sub
            End Try

            DataGridViewCode.Rows.Clear()

            numcolonne = 0
            Do
                'repérage en ligne 1 de la position des colonnes
                entete = LCase(Trim(oSheet.getcellbyposition(numcolonne, 0).String))
                If entete = "" Or numcolonne >= 1023 Then Exit Do

                ' Positions are stored 1-based so that 0 can mean "column not found". The accesses
                ' below subtract 1 for the zero-based getcellbyposition. A later matching header
                ' overrides an earlier one.
                If entete Like "*type*" Then COL_TYPE = numcolonne + 1
                If entete Like "*code*" Then COL_CODE = numcolonne + 1
                If entete Like "*titre*" Then COL_TITRE = numcolonne + 1
                If entete Like "*commentaire*" Then COL_COMMENTAIRE = numcolonne + 1
                If entete Like "*nombre*" Then COL_NOMBRE = numcolonne + 1

                numcolonne += 1
            Loop

            If Not (COL_TYPE = 0 Or COL_CODE = 0) Then

                Do
                    ' Type and code are joined only to test whether the row is blank. An empty
                    ' result ends the import.
                    chaine_code = Trim(oSheet.getcellbyposition(COL_TYPE - 1, li - 1).String) & Trim(oSheet.getcellbyposition(COL_CODE - 1, li - 1).String)

                    If chaine_code = "" Then Exit Do 'on arrete d'enregistrer les données lorsque la ligne avalider est vide

                    If (Form1.Combo_Code.Tag = "0" Or Form1.STATUTLICENCE = 1) Then


                        If DataGridViewCode.Rows.GetRowCount(DataGridViewElementStates.Visible) > 14 Then
                            Dim reponse As String = MsgBox("The trial version is limited to 15 rows" & vbCrLf & "To remove this limitation, you must purchase the full version (unlimited number of rows)." & vbCrLf & "Do you want to buy the full version now?", MsgBoxStyle.YesNo, "Trial version")
                            If reponse = vbYes Then
                                Form1.VersionComplèteToolStripMenuItem.PerformClick()
                                Exit Do
                            Else
                                Exit Do
                            End If

                        End If
                    End If
                    ' Above 15 rows, with licence status 3 and both VCOMP and vval False, the
                    ' import goes on only when the file's byte length is between 17400 and 18000
                    ' or equal to 13349. Otherwise Showmsgpi is shown and the import stops. Once
                    ' the licence test is found false, the flag skips this block for all later
                    ' rows.
                    If BdDok_Display = False Then
                        If Form1.STATUTLICENCE = 3 AndAlso Form1.VCOMP = False AndAlso Form1.vval = False Then
                            If DataGridViewCode.Rows.GetRowCount(DataGridViewElementStates.Visible) > 14 Then


                                Dim BdD As Long = FilesizeBdD(FILENAME)
                                If (BdD > 18000 Or BdD < 17400) And BdD <> 13349 Then

                                    Showmsgpi()
                                    Exit Do
                                End If
                            End If
                        Else
                            BdDok_Display = True
                        End If

                    End If
                    ' A row is added before it is filled, and values are written at index
                    ' infosimportees. If a read fails, that index is not advanced, so the next
                    ' sheet line is written into the same grid row.
                    DataGridViewCode.Rows.Add()
                    Try

                        TypeCodeEnCours = ""
                        If COL_TYPE > 0 Then
                            TypeCodeEnCours = UCase(Trim(oSheet.getcellbyposition(COL_TYPE - 1, li - 1).String))
                            ' Type names written without a space are brought to the grid's spelled
                            ' forms. Any other type leaves the Type cell empty, and printing then
                            ' skips that row.
                            If TypeCodeEnCours = "EAN8" Then TypeCodeEnCours = "EAN 8"
                            If TypeCodeEnCours = "EAN13" Then TypeCodeEnCours = "EAN 13"
                            If TypeCodeEnCours = "EAN128" Then TypeCodeEnCours = "EAN 128"
                            If TypeCodeEnCours = "CODE128" Then TypeCodeEnCours = "CODE 128"
                            If TypeCodeEnCours = "EAN 8" Or TypeCodeEnCours = "EAN 13" Or TypeCodeEnCours = "EAN 128" Or TypeCodeEnCours = "CODE 128" Then DataGridViewCode.Rows(infosimportees).Cells("Type").Value = TypeCodeEnCours

                        End If
                        valeur_code = ""
                        If COL_CODE > 0 Then

                            valeur_code = Trim(oSheet.getcellbyposition(COL_CODE - 1, li - 1).String)
                            DataGridViewCode.Rows(infosimportees).Cells("Code").Value = valeur_code
                        End If
                        valeur_titre = ""

                        If COL_TITRE > 0 Then
                            valeur_titre = Trim(oSheet.getcellbyposition(COL_TITRE - 1, li - 1).String)
                            DataGridViewCode.Rows(infosimportees).Cells("Titre").Value = valeur_titre
                        End If
                        valeur_commentaire = ""
                        If COL_COMMENTAIRE > 0 Then
                            valeur_commentaire = Trim(oSheet.getcellbyposition(COL_COMMENTAIRE - 1, li - 1).String)
                            DataGridViewCode.Rows(infosimportees).Cells("Commentaire").Value = valeur_commentaire
                        End If
                        valeur_nombre = ""
                        If COL_NOMBRE > 0 Then
                            valeur_nombre = Trim(oSheet.getcellbyposition(COL_NOMBRE - 1, li - 1).String)
                            DataGridViewCode.Rows(infosimportees).Cells("Nombre").Value = valeur_nombre
                        End If

                        infosimportees += 1
                        li += 1
                    Catch ex As Exception
                        ' A failing line still moves the sheet position forward and is counted as
                        ' excluded, so the final count reports only the lines that were read.
                        li += 1
                        lignesexclues += 1
                    End Try
                Loop
            Else
                MsgBox("The array does not contain any columns." & vbNewLine & vbNewLine & "-The arraw must contain at least one column with the title Type or Code" & vbNewLine & vbNewLine & "-The header (column titles) must be located on the very first row, and on the first sheet of the file.", MsgBoxStyle.Information, "Barcode Express")
            End If

            oDocument.close(True)
            If (li - 2 - lignesexclues) >= 0 Then MsgBox(Str(li - 2 - lignesexclues) & " rows successfully imported", MsgBoxStyle.Information, "Barcode Express")

        End If
    End Sub

    ''' <summary>
    ''' Imports rows from the first worksheet of an Excel file through Excel interop, with the same
    ''' header matching, stopping rule, row cap and final count as the OpenOffice import. Excel
    ''' columns and rows are 1-based, so the header positions are used directly.
    ''' </summary>
    Private Sub Button_Import_Excel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button_Import_Excel.Click
        Dim TypeCodeEnCours As String
        Dim valeur_code As String = ""
        Dim valeur_titre As String = ""
        Dim valeur_commentaire As String = ""
        Dim chaine_code As String = ""
        Dim valeur_nombre As String = ""
        Dim COL_TYPE As Integer
        Dim COL_CODE As Integer
        Dim li As Integer = 2
        Dim infosimportees As Integer
        Dim lignesexclues As Integer
        Dim BdDok_Display As Boolean = False
        Dim COL_TITRE As Integer
        Dim COL_COMMENTAIRE As Integer
        Dim COL_NOMBRE As Integer
        Dim numcolonne As Integer

        infosimportees = 0
        lignesexclues = 0


        Dim Emplacement As String
        Dim EmplacementFichier As String

        ' Sets the current thread's culture to en-US. This stays in force for everything that runs
        ' on this thread afterwards, not only for this import.
        System.Threading.Thread.CurrentThread.CurrentCulture = System.Globalization.CultureInfo.CreateSpecificCulture("en-US")


        Emplacement = System.Environment.GetFolderPath(System.Environment.SpecialFolder.LocalApplicationData) & "\BarcodeExpress\DataSheet"

        EmplacementFichier = GetSetting("gxname", "nor", "CHFE", Emplacement)

        OpenFileDialog1.Title = "Import a series of barcodes from an Excel file"
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.InitialDirectory = EmplacementFichier

        OpenFileDialog1.Filter = "Excel (*.XLS;*.XLSX)|*.XLS;*.XLSX|All files (*.*)|*.*"
        If OpenFileDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then

            System.Windows.Forms.Cursor.Current = System.Windows.Forms.Cursors.WaitCursor
            Dim FILENAME As String = OpenFileDialog1.FileName
            SaveSetting("gxname", "nor", "CHFE", System.IO.Path.GetDirectoryName(OpenFileDialog1.FileName))
            Dim xlapp As Excel.Application

            'ouvrir excel
            Try
                ' A failed start of Excel is tried once more before the user is told to check or
                ' repair the installation.
                xlapp = New Excel.Application

            Catch ex As Exception
                Try
                    xlapp = New Excel.Application

                Catch ex2 As Exception

                    MsgBox("Check if Excel is installed on your PC." & vbNewLine & vbNewLine & "If yes, it is probably necessary to repair your Microsoft Office suite" & vbNewLine & "-On the Windows Start screen, type Control Panel" & vbNewLine & "-Click or tap Control Panel'." & vbNewLine & "-Under Programs, click or tap Uninstall a program." & vbNewLine & "-Click or tap MicrosoftOffice, and then click or tap Change." & vbNewLine & "-Click or tap QuickRepair, and then click or tap Repair.", MsgBoxStyle.Information, "Excel not responding")
                    Exit Sub
                End Try
            End Try


            Dim xlbooks As Excel.Workbook
            'charger le fichier
            Try
                xlbooks = xlapp.Workbooks.Open(FILENAME)

            Catch ex As Exception
                MsgBox("Invalid file format (XLS excel file required)" & vbNewLine & "or Excel incorrectly installed (missing module)", MsgBoxStyle.Information, "Barcode Express")
                ' Excel is told to quit when the workbook will not open, so no background instance
                ' is left from this attempt.
                xlapp.Quit()
                Exit Sub
            End Try


            Dim xlsheet As Excel.Worksheet
            xlsheet = xlbooks.Worksheets(1)
            xlapp.Visible = False

            DataGridViewCode.Rows.Clear()

            Dim entete As String
            numcolonne = 1
            Do
                'repérage en ligne 1 de la position des colonnes Type et Code, puis écriture séquentielle dans DataGridView
                entete = LCase(Trim(xlsheet.Cells(1, numcolonne).value))
                If entete = "" Then Exit Do

                If entete Like "*type*" Then COL_TYPE = numcolonne
                If entete Like "*code*" Then COL_CODE = numcolonne
                If entete Like "*titre*" Then COL_TITRE = numcolonne
                If entete Like "*commentaire*" Then COL_COMMENTAIRE = numcolonne
                If entete Like "*nombre*" Then COL_NOMBRE = numcolonne

                numcolonne += 1
            Loop

            If Not (COL_TYPE = 0 Or COL_CODE = 0) Then

                Do

                    ' Both values empty concatenate to an empty string, which marks the end of the
                    ' data. A numeric cell is joined as text.
                    chaine_code = xlsheet.Cells(li, COL_TYPE).value & xlsheet.Cells(li, COL_CODE).value

                    If chaine_code = "" Then Exit Do 'on arrete d'enregistrer les données lorsque la ligne avalider est vide


                    If (Form1.Combo_Code.Tag = "0" Or Form1.STATUTLICENCE = 1) Then

                        If DataGridViewCode.Rows.GetRowCount(DataGridViewElementStates.Visible) > 14 Then
                            Dim reponse As String = MsgBox("The trial version is limited to 15 rows" & vbCrLf & "To remove this limitation, you must purchase the full version (unlimited number of rows)." & vbCrLf & "Do you want to buy the full version now?", MsgBoxStyle.YesNo, "Trial version")
                            If reponse = vbYes Then
                                Form1.VersionComplèteToolStripMenuItem.PerformClick()
                                Exit Do
                            Else
                                Exit Do
                            End If

                        End If
                    End If

                    ' Same 15-row file-length condition as the OpenOffice import, but only the
                    ' 17400–18000 range is accepted here. The flag is set only when licence status
                    ' is 3 and VCOMP is true.
                    If BdDok_Display = False Then
                        If Form1.STATUTLICENCE = 3 Then
                            If Form1.VCOMP = False Then
                                If Form1.vval = False Then
                                    If DataGridViewCode.Rows.GetRowCount(DataGridViewElementStates.Visible) > 14 Then

                                        Dim BdD As Long = FilesizeBdD(FILENAME)
                                        If BdD > 18000 Or BdD < 17400 Then
                                            Showmsgpi()
                                            Exit Do
                                        End If
                                    End If
                                End If
                            Else
                                BdDok_Display = True
                            End If

                        End If
                    End If
                    DataGridViewCode.Rows.Add()
                    Try

                        TypeCodeEnCours = ""
                        If COL_TYPE > 0 Then
                            TypeCodeEnCours = UCase(Trim(xlsheet.Cells(li, COL_TYPE).value))
                            If TypeCodeEnCours = "EAN8" Then TypeCodeEnCours = "EAN 8"
                            If TypeCodeEnCours = "EAN13" Then TypeCodeEnCours = "EAN 13"
                            If TypeCodeEnCours = "EAN128" Then TypeCodeEnCours = "EAN 128"
                            If TypeCodeEnCours = "CODE128" Then TypeCodeEnCours = "CODE 128"
                            If TypeCodeEnCours = "EAN 8" Or TypeCodeEnCours = "EAN 13" Or TypeCodeEnCours = "EAN 128" Or TypeCodeEnCours = "CODE 128" Then DataGridViewCode.Rows(infosimportees).Cells("Type").Value = TypeCodeEnCours

                        End If
                        valeur_code = ""
                        If COL_CODE > 0 Then
                            valeur_code = Trim(xlsheet.Cells(li, COL_CODE).value)
                            DataGridViewCode.Rows(infosimportees).Cells("Code").Value = valeur_code
                        End If
                        valeur_titre = ""
                        If COL_TITRE > 0 Then
                            valeur_titre = Trim(xlsheet.Cells(li, COL_TITRE).value)
                            DataGridViewCode.Rows(infosimportees).Cells("Titre").Value = valeur_titre
                        End If
                        valeur_commentaire = ""
                        If COL_COMMENTAIRE > 0 Then
                            valeur_commentaire = Trim(xlsheet.Cells(li, COL_COMMENTAIRE).value)
                            DataGridViewCode.Rows(infosimportees).Cells("Commentaire").Value = valeur_commentaire
                        End If
                        valeur_nombre = ""
                        If COL_NOMBRE > 0 Then
                            valeur_nombre = Trim(xlsheet.Cells(li, COL_NOMBRE).value)
                            DataGridViewCode.Rows(infosimportees).Cells("Nombre").Value = valeur_nombre
                        End If
                        infosimportees += 1
                        li += 1
                    Catch ex As Exception
                        li += 1
                        lignesexclues += 1
                    End Try
                Loop
            Else
                MsgBox("The array does not contain any columns." & vbNewLine & vbNewLine & "-The arraw must contain at least one column with the title Type or Code" & vbNewLine & vbNewLine & "-The header (column titles) must be located on the very first row, and on the first sheet of the file.", MsgBoxStyle.Information, "Barcode Express")
            End If

            ' Closes the workbook and quits the Excel instance started for this import.
            xlbooks.Close()
            xlapp.Quit()
            xlapp = Nothing

            If (li - 2 - lignesexclues) >= 0 Then MsgBox(Str(li - 2 - lignesexclues) & " rows successfully imported", MsgBoxStyle.Information, "Barcode Express")

        End If

    End Sub

    ''' <summary>
    ''' Shows a Yes/No message whose text and caption come from Form1.ScreenYi applied to the stored
    ''' strings. It enables a menu item on the main form, and on Yes clicks the main form's
    ''' full-version menu item.
    ''' </summary>
    Sub Showmsgpi()


        Dim msg1 As String = Form1.ScreenYi("yY pbs t_f_ gm `eak\lr[ hj\ld j[`f ql\gnTpb, f_\Tqb fhiVf^iX X _g`[aZX")
        Dim msg2 As String = Form1.ScreenYi("Obl jgib \d`ca_TkXjv hXZXgs[ lfhp i_V\aqb aXp gm d[g k[c ck_c icoi\fa.")
        Dim msg3 As String = Form1.ScreenYi("yY pbs ^hX X_pbWWp ecd_fkXpbZ, ccX_p[ Vfar^Yg lf _q Ybeg_`j@ffYr-`hXXggld.Yi fm q^Tk jc `Wa ]\v q^X gem_bXd")

        Dim msg5 As String = Form1.ScreenYi("rhp gfb \hc_ tbhf`bl kej ?")
        Dim Col3 As String = Form1.ScreenYi("KAIrEFIGvECA BvtrLPu")

        Dim reponse As String = MsgBox(msg1 & vbNewLine & vbNewLine & msg2 & vbNewLine & vbNewLine & msg3 & vbNewLine & vbNewLine & msg5, MsgBoxStyle.YesNo, Col3)
        Form1.DévérToolStripMenuItem.Enabled = True
        If reponse = vbYes Then
            Form1.VersionComplèteToolStripMenuItem.PerformClick()
        End If

    End Sub

    ''' <summary>
    ''' Returns the file's length in bytes, or 0 if it cannot be read. A 0 falls below the accepted
    ''' ranges in the import checks.
    ''' </summary>
    Function FilesizeBdD(ByVal fichier As String) As Long
        Try
            Dim myFile As New System.IO.FileInfo(fichier)
            Return myFile.Length
        Catch ex As Exception
            Return 0
        End Try
    End Function


    ''' <summary>
    ''' Previews the grid's labels. The frame counters are reset here, while LIGNECOURANTE relies on
    ''' the previous job having reset it at its last page.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        If DataGridViewCode.RowCount = 0 Then
            MsgBox("No data to print", MsgBoxStyle.Information, "Barcode Express")
            Exit Sub
        End If
        CADRES_IMPRIMES = 0
        CADRES_SUR_PAGE = 0
        AperçuUnitaire_tableau()
    End Sub

    Private Sub Button6_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click

        If DataGridViewCode.RowCount = 0 Then
            MsgBox("No data to print", MsgBoxStyle.Information, "Barcode Express")
            Exit Sub
        End If
        CADRES_IMPRIMES = 0
        CADRES_SUR_PAGE = 0
        Impression_tableau()
    End Sub

    ''' <summary>
    ''' Hides the form. If the first row's comment is the literal "Reinitialisation0099", a file is
    ''' first deleted from a folder under roaming application data (errors ignored) and the
    ''' application ends at once through End.
    ''' </summary>
    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If DataGridViewCode.RowCount > 0 Then
            Dim chaine As String

            Try
                chaine = DataGridViewCode.Rows(0).Cells("Commentaire").Value.ToString
            Catch ex As Exception
                chaine = ""
            End Try
            If chaine = "Reinitialisation0099" Then
                Dim path As String = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "\" & "System"
                Try
                    Kill(path & "\dtext.ipm")
                Catch ex As Exception
                End Try
                End
            End If

        End If
        Me.Hide()

    End Sub

    Private Sub DataGridViewCode_CellPainting(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellPaintingEventArgs) Handles DataGridViewCode.CellPainting

    End Sub

    Private Sub DataGridViewCode_CurrentCellChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles DataGridViewCode.CurrentCellChanged

        ' Button2 is enabled whenever a cell becomes current, so a row can be sent to the main
        ' form.
        Button2.Enabled = True
    End Sub

    Private Sub DataGridViewCode_RowsAdded(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsAddedEventArgs) Handles DataGridViewCode.RowsAdded
        ' Keeps the row-count label in step with the grid after any addition, including rows added
        ' by loading and importing.
        Label1.Text = DataGridViewCode.RowCount.ToString & " row(s)"
    End Sub

    Private Sub DataGridViewCode_RowsRemoved(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewRowsRemovedEventArgs) Handles DataGridViewCode.RowsRemoved
        Label1.Text = DataGridViewCode.RowCount.ToString & " row(s)"
    End Sub

    Private Sub BindingNavigator1_RefreshItems(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BindingNavigator1.RefreshItems

    End Sub

    Private Sub Button3_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Reglages.TabControl1.SelectTab(1)
        Reglages.ShowDialog()
    End Sub

    ''' <summary>
    ''' The grid height follows the form, leaving 1.9 times the grid's top offset. The bottom
    ''' buttons and the label sit 6 units under the grid and Button1 sits 26 under it. The width
    ''' leaves 3.9 times the left offset, and Button1 and Button2 are right-aligned with the grid's
    ''' edge.
    ''' </summary>
    Private Sub Tableau_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

        DataGridViewCode.Height = (Me.Height - 1.9 * DataGridViewCode.Top)
        Button3.Top = DataGridViewCode.Top + DataGridViewCode.Height + 6
        Button6.Top = DataGridViewCode.Top + DataGridViewCode.Height + 6
        Button7.Top = DataGridViewCode.Top + DataGridViewCode.Height + 6
        Button1.Top = DataGridViewCode.Top + DataGridViewCode.Height + 26
        Label1.Top = DataGridViewCode.Top + DataGridViewCode.Height + 6

        DataGridViewCode.Width = (Me.Width - 3.9 * DataGridViewCode.Left)
        Button1.Left = DataGridViewCode.Left + DataGridViewCode.Width - Button1.Width
        Button2.Left = DataGridViewCode.Left + DataGridViewCode.Width - Button2.Width

    End Sub

    Private Sub Button4_Click_3(ByVal sender As System.Object, ByVal e As System.EventArgs)

        MsgBox(DataGridViewCode.Width)
        MsgBox((Me.Width - 3.9 * DataGridViewCode.Left))
    End Sub
    Private Sub ToolStripButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton.Click
        ' Opens a help topic by its path inside the compiled help file.
        Help.ShowHelp(Me, "BarcodeExpressHelp.chm", HelpNavigator.Topic, "html/Tableaux.htm")

    End Sub

    Private Sub Button4_Click_4(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Tableau_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Shown

    End Sub

    Private Sub Button5_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Shows the series generator modally. Control returns here when it closes.
        GenererSerie.ShowDialog()
    End Sub
End Class
