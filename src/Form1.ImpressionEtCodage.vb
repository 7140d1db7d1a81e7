Imports System.Drawing.Printing
Imports System.Drawing.Text

Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' GDI capability indices for GetDeviceCaps: vertical dots per inch, and the offset from the
    ''' top of the paper to the printable area.
    ''' </summary>
    Public Const LOGPIXELSY As Integer = 90
    Public Const PHYSICALOFFSETY As Integer = 113


    Private Sub Init_Reglages()


        ' Unknown values fall back to the blue theme.
        THEME_COULEUR = Val(GetSetting("gxname", "nor", "THC", "0"))
        Select Case THEME_COULEUR
            Case 0
                Call CouleursBleu()
                BleuToolStripMenuItem.Checked = True
            Case 1
                Call CouleursVert()
                VertToolStripMenuItem.Checked = True
            Case 2
                Call CouleursGris()
                GrisToolStripMenuItem.Checked = True
            Case Else
                Call CouleursBleu()
                BleuToolStripMenuItem.Checked = True
        End Select
            ' Unknown values fall back to EAN-13.
            Dim Type_CodeBarres As Integer = GetSetting("gxname", "nor", "TYC", "2")
                Select Case Type_CodeBarres
                    Case 1
                        Me.RadioButtonEAN8.Checked = True
                    Case 2
                        Me.RadioButtonEAN13.Checked = True
                    Case 3
                        Me.RadioButtonEAN128.Checked = True
                    Case 4
                        Me.RadioButtonCode128.Checked = True
                    Case Else
                        Me.RadioButtonEAN13.Checked = True
                End Select

                'CHARGEMENT DES REGLAGES -----------------------------------------
                ' tailles des codes barres et nb de colonnes

                Me.TAILLECODEBARRE = Val(GetSetting("gxname", "nor", "TCB", "2"))
                Me.NBCODE_BARRES = Val(GetSetting("gxname", "nor", "NBCB", "12"))
                ' 99999 means no limit; Math.Min later keeps the count that fits.
                If GetSetting("gxname", "nor", "LIM", "0") = "0" Then
                    Me.LIMITERNBCOLONNES = "0"
                    Me.NBCOLONNES = 99999
                Else
                    Me.LIMITERNBCOLONNES = "1"
                    Me.NBCOLONNES = Val(GetSetting("gxname", "nor", "NBM", "2"))
                End If

                'cadre autour
                If GetSetting("gxname", "nor", "CAU", "0") = "1" Then
                    Me.CADRE_AUTOUR = "1"
                Else
                    Me.CADRE_AUTOUR = "0"
                End If
                ' Stored as a percentage, so "100" gives a scale factor of 1.
                COEFCADREX = Val(GetSetting("gxname", "nor", "CAX", "100")) / 100
                COEFCADREY = Val(GetSetting("gxname", "nor", "CAY", "100")) / 100

                'orientation
                If GetSetting("gxname", "nor", "ORI", "1") = "1" Then
                    Me.FORMAT_PORTRAIT = True
                Else
                    Me.FORMAT_PORTRAIT = False
                End If

                ' Stored in hundredths of a centimetre, so "2970" gives 29.7.
                Me.HAUTEUR_PAGE = Val(GetSetting("gxname", "nor", "HPA", "2970")) / 100
                Me.LARGEUR_PAGE = Val(GetSetting("gxname", "nor", "LPA", "2100")) / 100

        ' Inch sizes are converted so later code always works in centimetres; a stored "1100"
        ' gives 11 in, then 27.94.
        If GetSetting("gxname", "nor", "INCH", "0") = "1" Then
            INCHES = True
            Me.HAUTEUR_PAGE = Me.HAUTEUR_PAGE * 2.54
            Me.LARGEUR_PAGE = Me.LARGEUR_PAGE * 2.54
        End If


                Me.IMPRIMANTE = GetSetting("gxname", "nor", "IM", "")
                Dim found As Boolean = False
                If Me.IMPRIMANTE <> "" Then
                    For Each Printer As String In System.Drawing.Printing.PrinterSettings.InstalledPrinters
                        If Printer = Me.IMPRIMANTE Then
                            found = True
                        End If
                    Next
                End If

                ' Fall back to the default printer when none is saved or the saved one is no
                ' longer installed.
                If Me.IMPRIMANTE = "" Or found = False Then
                    Dim w As New PrintDocument()
                    Me.IMPRIMANTE = w.PrinterSettings.PrinterName
                End If

                'qualité impression
                Me.QUALITE_IMPRESSION = Val(GetSetting("gxname", "nor", "QI", "-3"))

                'couleurs code barre et titre -----------------------------------------
                COULEUR_CODE_BARRE = GetSetting("gxname", "nor", "COUC", "-16777216")
                COULEUR_TITRE = GetSetting("gxname", "nor", "COUT", "-16777216")
                COULEUR_COMMENTAIRE = GetSetting("gxname", "nor", "COUM", "-16777216")


                Dim espv As String
                espv = GetSetting("gxname", "nor", "ESPV", "")
                ' One-time move of the old spacing key: its value is doubled into ESPV-NEW and the
                ' old key deleted, so this runs only once. calcul_Pas_y halves ESPACE_ENTRE_CADRES
                ' again.
                If espv <> "" Then
                    SaveSetting("gxname", "nor", "ESPV-NEW", Trim((Val(espv) * 2).ToString))
                    DeleteSetting("gxname", "nor", "ESPV")
                End If
                Me.ESPACE_ENTRE_CADRES = Val(GetSetting("gxname", "nor", "ESPV-NEW", "50"))
                Me.ESPACETITRE = Val(GetSetting("gxname", "nor", "ESPT", "1.3"))
                Me.ESPACECOMMENTAIRE = Val(GetSetting("gxname", "nor", "ESPC", "1"))
                Me.DECALAGE_VERTICAL = Val(GetSetting("gxname", "nor", "DCV", "0"))
                Me.DECALAGE_HORIZONTAL = Val(GetSetting("gxname", "nor", "DCH", "0"))

                Me.FONT_TITRE = GetSetting("gxname", "nor", "FONTT", "arial")
                Me.FONT_COMMENTAIRE = GetSetting("gxname", "nor", "FONTC", "arial")
                Me.FONT_SIZE_TITRE = Val(GetSetting("gxname", "nor", "FONTST", "11"))
                Me.FONT_SIZE_COMMENTAIRE = Val(GetSetting("gxname", "nor", "FONTSC", "11"))

    End Sub

    ' event impression
    Private Sub pDoc_PrintPage(ByVal sender As Object, _
    ByVal e As System.Drawing.Printing.PrintPageEventArgs) _
    Handles pDoc.PrintPage

        Dim TITRE As String
        Dim TexteCommentaire As String
        Dim DPIY_IMPRIMANTE As Integer


        ' Tag must hold the encoded symbol before printing; its Length is read late-bound.
        Dim SymbolRTB As Object
        SymbolRTB = RichTextBox1.Tag
        TITRE = TxtTitre.Text
        TexteCommentaire = TxtCommentaire.Text

        'calcul de décalage par rapport aux médias
        Dim hdcIC As IntPtr = e.Graphics.GetHdc()
        DPIY_IMPRIMANTE = GetDeviceCaps(hdcIC, LOGPIXELSY)
        ' Offset in device pixels divided by dots per inch, times 100, gives hundredths of an
        ' inch, the unit the printer Graphics draws in. For example, 50 px at 600 dpi gives 8.33.
        ' It is subtracted from Y_Ini to allow for the unprintable strip at the top.
        Dim DECALAGEY_IMPRIMANTE As Single = (GetDeviceCaps(hdcIC, PHYSICALOFFSETY)) / DPIY_IMPRIMANTE * 100
        e.Graphics.ReleaseHdc(hdcIC)

        ' The placeholder texts are printed as empty.
        If TITRE = "Type a title here" Then TITRE = ""
        If TexteCommentaire = "Type a comment here" Then TexteCommentaire = ""

        Dim IsCodeBarre As Boolean = True
        Dim IsCommentaire As Boolean = True

        Dim NB_CODES_BARRES_A_IMPRIMER As Integer = Me.NBCODE_BARRES


        ' Page sizes are in centimetres; × 10 gives millimetres, rounded to Integer. Landscape
        ' swaps them.
        Dim Hauteur_Page_Points, Largeur_Page_Points As Integer
        If Me.FORMAT_PORTRAIT = True Then
            Hauteur_Page_Points = Me.HAUTEUR_PAGE * 10
            Largeur_Page_Points = Me.LARGEUR_PAGE * 10
        Else
            Hauteur_Page_Points = Me.LARGEUR_PAGE * 10
            Largeur_Page_Points = Me.HAUTEUR_PAGE * 10
        End If

        Dim X_Ini, Y_Ini As Single
        X_Ini = 100
        Y_Ini = 75
        Dim X_Pas As Single = 100 'pas de décalage pour passer à la colonne suivante
        Dim Y_Pas As Single = 100  'pas de décalage pour passer à la ligne suivante

        Dim TailleCodeBarrePasLong_X As Single


        'on envoie ces couleurs par défaut = noir
        Dim rMyBrushCODEBARRE As Brush = New SolidBrush(Color.FromArgb(COULEUR_CODE_BARRE))
        Dim rMyBrushCODEBARRETITLE As Brush = New SolidBrush(Color.FromArgb(COULEUR_TITRE))
        Dim rMyBrushCODEBARRECOMMENTAIRE As Brush = New SolidBrush(Color.FromArgb(COULEUR_COMMENTAIRE))


        'On envoi Center pour que les chaînes soient alignées au centre
        Dim pSf As StringFormat = New StringFormat
        pSf.Alignment = StringAlignment.Center


        Dim CODEDESSOUS As String = TextBox_CodeDessous.Text

        Dim CHAINE2 As String = TxtChaine.Text

        Dim LongCodeBarre As Boolean = False

        Dim ClePlusTexteMoinsLongCodeBarre As Single = 1

        Dim LongueurCodeEtCle As Integer = SymbolRTB.Length + Me.LabelCleControle.Text.Length
        ' A symbol plus check key longer than 15 characters widens the fixed frame width, e.g. 370
        ' × 1.1 = 407 at the smallest size.
        If LongueurCodeEtCle > 15 Then LongCodeBarre = True


        Dim LargeurCadre As Single
        Dim FontSizeTitre, FontSizeComm As Integer
        Dim TailleCodeBarrepoints As Integer
        Dim DeftCodeBarre As Font
        Dim NBCOLONNESPOSSIBLES, NBCOLONNESApasser As Integer
        Dim NB_CADRES_PAR_PAGE As Integer
        Dim TailleChaine As New SizeF
        Dim LargeurMesuree As Single = 0

        Dim CoefCadreTitreY, CoefCadreCommentaireY As Single
        'définition du coefCadrey qui va être utilisé pour l'agrandissement du code barres

        If Me.FONT_SIZE_TITRE < 25 Then
            ' The factor is (size - 11) / 9 + 1 times ESPACETITRE: 1 at size 11, 2 at size 20, and
            ' held at 23/9 from 25 up, where both branches meet.
            CoefCadreTitreY = Me.ESPACETITRE * ((1 / 9) * Me.FONT_SIZE_TITRE + 1 - 11 / 9)
        Else
            CoefCadreTitreY = Me.ESPACETITRE * 23 / 9
        End If

        If Me.FONT_SIZE_COMMENTAIRE > 11 Then
            ' The factor is (size - 11) / 30 + 1 on COEFCADREY, e.g. 1.3 at size 20. At 11 or
            ' below the plain COEFCADREY is used.
            CoefCadreCommentaireY = Me.COEFCADREY * ((1 / 30) * Me.FONT_SIZE_COMMENTAIRE + 1 - 11 / 30)
        Else
            CoefCadreCommentaireY = Me.COEFCADREY
        End If

        ' TAILLECODEBARRE is stored from 0; only 0 to 4 select a layout.
        Select Case Me.TAILLECODEBARRE + 1
            Case 1
                'taille réelle : 3.3 cm
                'si on modifie la taille du Rich text box1 dans la form1 designer il faut rééditer les paramètres
                TailleCodeBarrepoints = 24
                If LongCodeBarre = True Then ClePlusTexteMoinsLongCodeBarre = 1.1
                TailleCodeBarrePasLong_X = 370 * ClePlusTexteMoinsLongCodeBarre
                FontSizeTitre = 8
                FontSizeComm = 13
                DeftCodeBarre = New Font(FONTCOURANTE, TailleCodeBarrepoints, FontStyle.Regular)

                ' Above 24 characters, the frame width comes from the measured width of the string
                ' plus 20% instead of the fixed table value.
                If LongueurCodeEtCle > 24 Then
                    TailleChaine = e.Graphics.MeasureString(CHAINE2, DeftCodeBarre)
                    LargeurMesuree = TailleChaine.Width * 1.2
                End If

                ' 3.94 converts millimetres to hundredths of an inch, and this is a 4% margin,
                ' e.g. 210 mm gives 33.1. It only serves the column count and is replaced below.
                X_Ini = (0.04 * Largeur_Page_Points * 3.94) ' marge avant la première colonne
                ' Scaled so that a 297 mm page starts 75 from the top. The user's vertical offset
                ' is added and the hardware offset removed.
                Y_Ini = 15 + 60 * (Hauteur_Page_Points / 297) + Me.DECALAGE_VERTICAL - DECALAGEY_IMPRIMANTE

                ' LargeurMesuree is nonzero only when the width was measured above; otherwise half
                ' the fixed width is used.
                If LargeurMesuree <> 0 Then
                    LargeurCadre = LargeurMesuree
                Else
                    LargeurCadre = TailleCodeBarrePasLong_X / 2
                End If
                LargeurCadre = LargeurCadre * Me.COEFCADREX
                'calcul du nombre de cadre dans la ligne
                'puis du nb de ligne pour savoir combien de pages il faut imprimer

                NBCOLONNESPOSSIBLES = CalculNbColonnes(X_Ini, X_Pas, LargeurCadre, Largeur_Page_Points)


                NBCOLONNESApasser = Math.Min(NBCOLONNESPOSSIBLES, Me.NBCOLONNES)

                ' Spread the frames evenly with n + 1 equal gaps. A 210 mm page is 827.4
                ' hundredths of an inch; two frames of 185 leave (827.4 - 370) / 3 = 152.5 per
                ' gap, so X_Pas = 337.5.
                X_Ini = ((Largeur_Page_Points * 3.94) - NBCOLONNESApasser * LargeurCadre) / (NBCOLONNESApasser + 1)
                X_Pas = LargeurCadre + X_Ini

                'calcul du Pas en Y 
                Y_Pas = Me.calcul_Pas_y(DeftCodeBarre, CoefCadreCommentaireY, CoefCadreTitreY, Me.ESPACECOMMENTAIRE, FontSizeComm)

                ' Rows × columns: the page-break threshold tested in the loop below.
                NB_CADRES_PAR_PAGE = CalculNbLignes(Y_Ini, Y_Pas, Hauteur_Page_Points) * NBCOLONNESApasser

            Case 2
                'taille réelle : 4 cm
                'si on modifie la taille du Rich text box1 dans la form1 designer il faut rééditer les paramètres
                TailleCodeBarrepoints = 36
                If LongCodeBarre = True Then ClePlusTexteMoinsLongCodeBarre = 1.2
                TailleCodeBarrePasLong_X = 450 * ClePlusTexteMoinsLongCodeBarre
                FontSizeTitre = 10
                FontSizeComm = 14
                DeftCodeBarre = New Font(FONTCOURANTE, TailleCodeBarrepoints, FontStyle.Regular)

                If LongueurCodeEtCle > 24 Then
                    TailleChaine = e.Graphics.MeasureString(CHAINE2, DeftCodeBarre)
                    LargeurMesuree = TailleChaine.Width * 1.2
                End If
                X_Ini = (0.04 * Largeur_Page_Points * 3.94) ' marge avant la première colonne
                Y_Ini = 10 + 60 * (Hauteur_Page_Points / 297) + Me.DECALAGE_VERTICAL - DECALAGEY_IMPRIMANTE

                If LargeurMesuree <> 0 Then
                    LargeurCadre = LargeurMesuree
                Else
                    LargeurCadre = TailleCodeBarrePasLong_X / 2
                End If
                LargeurCadre = LargeurCadre * Me.COEFCADREX

                'calcul du nombre de cadre dans la ligne
                'puis du nb de ligne pour savoir combien de pages il faut imprimer

                NBCOLONNESPOSSIBLES = CalculNbColonnes(X_Ini, X_Pas, LargeurCadre, Largeur_Page_Points)


                NBCOLONNESApasser = Math.Min(NBCOLONNESPOSSIBLES, Me.NBCOLONNES)

                X_Ini = ((Largeur_Page_Points * 3.94) - NBCOLONNESApasser * LargeurCadre) / (NBCOLONNESApasser + 1)
                X_Pas = LargeurCadre + X_Ini

                'calcul du Pas en Y 
                Y_Pas = Me.calcul_Pas_y(DeftCodeBarre, CoefCadreCommentaireY, CoefCadreTitreY, Me.ESPACECOMMENTAIRE, FontSizeComm)

                NB_CADRES_PAR_PAGE = CalculNbLignes(Y_Ini, Y_Pas, Hauteur_Page_Points) * NBCOLONNESApasser


            Case 3
                'taille réelle : 5 cm et 7 mm
                'si on modifie la taille du Rich text box1 dans la form1 designer il faut rééditer les paramètres
                TailleCodeBarrepoints = 40
                If LongCodeBarre = True Then ClePlusTexteMoinsLongCodeBarre = 1.2
                TailleCodeBarrePasLong_X = 570 * ClePlusTexteMoinsLongCodeBarre
                FontSizeTitre = 11
                FontSizeComm = 14
                DeftCodeBarre = New Font(FONTCOURANTE, TailleCodeBarrepoints, FontStyle.Regular)

                If LongueurCodeEtCle > 24 Then
                    TailleChaine = e.Graphics.MeasureString(CHAINE2, DeftCodeBarre)
                    LargeurMesuree = TailleChaine.Width
                End If

                X_Ini = (0.04 * Largeur_Page_Points * 3.94) ' marge avant la première colonne

                ' For long codes a margin 20% smaller is used for the column count.
                If LongCodeBarre = True Then
                    X_Ini = X_Ini * 0.8
                End If

                Y_Ini = 10 + 55 * (Hauteur_Page_Points / 297) + Me.DECALAGE_VERTICAL - DECALAGEY_IMPRIMANTE

                If LargeurMesuree <> 0 Then
                    LargeurCadre = LargeurMesuree
                Else
                    LargeurCadre = TailleCodeBarrePasLong_X / 2
                End If

                LargeurCadre = LargeurCadre * Me.COEFCADREX

                'calcul du nombre de cadre dans la ligne
                'puis du nb de ligne pour savoir combien de pages il faut imprimer

                NBCOLONNESPOSSIBLES = CalculNbColonnes(X_Ini, X_Pas, LargeurCadre, Largeur_Page_Points)


                NBCOLONNESApasser = Math.Min(NBCOLONNESPOSSIBLES, Me.NBCOLONNES)

                X_Ini = ((Largeur_Page_Points * 3.94) - NBCOLONNESApasser * LargeurCadre) / (NBCOLONNESApasser + 1)
                X_Pas = LargeurCadre + X_Ini

                'calcul du Pas en Y 
                Y_Pas = Me.calcul_Pas_y(DeftCodeBarre, CoefCadreCommentaireY, CoefCadreTitreY, Me.ESPACECOMMENTAIRE, FontSizeComm)

                NB_CADRES_PAR_PAGE = CalculNbLignes(Y_Ini, Y_Pas, Hauteur_Page_Points) * NBCOLONNESApasser

            Case 4
                'taille réelle : 7.7 cm
                'si on modifie la taille du Rich text box1 dans la form1 designer il faut rééditer les paramètres
                TailleCodeBarrepoints = 60
                If LongCodeBarre = True Then ClePlusTexteMoinsLongCodeBarre = 1.2
                TailleCodeBarrePasLong_X = 750 * ClePlusTexteMoinsLongCodeBarre
                FontSizeTitre = 14
                FontSizeComm = 18
                DeftCodeBarre = New Font(FONTCOURANTE, TailleCodeBarrepoints, FontStyle.Regular)

                If LongueurCodeEtCle > 18 Then
                    TailleChaine = e.Graphics.MeasureString(CHAINE2, DeftCodeBarre)
                    LargeurMesuree = TailleChaine.Width
                End If
                X_Ini = (0.04 * Largeur_Page_Points * 3.94) ' marge avant la première colonne

                If LongCodeBarre = True Then
                    X_Ini = X_Ini * 0.8
                End If

                Y_Ini = 10 + 55 * (Hauteur_Page_Points / 297) + Me.DECALAGE_VERTICAL - DECALAGEY_IMPRIMANTE

                If LargeurMesuree <> 0 Then
                    LargeurCadre = LargeurMesuree
                Else
                    LargeurCadre = TailleCodeBarrePasLong_X / 2
                End If
                LargeurCadre = LargeurCadre * Me.COEFCADREX

                'calcul du nombre de cadre dans la ligne
                'puis du nb de ligne pour savoir combien de pages il faut imprimer
                NBCOLONNESPOSSIBLES = CalculNbColonnes(X_Ini, X_Pas, LargeurCadre, Largeur_Page_Points)

                NBCOLONNESApasser = Math.Min(NBCOLONNESPOSSIBLES, Me.NBCOLONNES)

                X_Ini = ((Largeur_Page_Points * 3.94) - NBCOLONNESApasser * LargeurCadre) / (NBCOLONNESApasser + 1)
                X_Pas = LargeurCadre + X_Ini

                'calcul du Pas en Y 
                Y_Pas = Me.calcul_Pas_y(DeftCodeBarre, CoefCadreCommentaireY, CoefCadreTitreY, Me.ESPACECOMMENTAIRE, FontSizeComm)

                NB_CADRES_PAR_PAGE = CalculNbLignes(Y_Ini, Y_Pas, Hauteur_Page_Points) * NBCOLONNESApasser

            Case 5
                'taille 9 cm
                TailleCodeBarrepoints = 72
                If LongCodeBarre = True Then ClePlusTexteMoinsLongCodeBarre = 1.25
                TailleCodeBarrePasLong_X = 850 * ClePlusTexteMoinsLongCodeBarre
                FontSizeTitre = 16
                FontSizeComm = 22
                DeftCodeBarre = New Font(FONTCOURANTE, TailleCodeBarrepoints, FontStyle.Regular)

                If LongueurCodeEtCle > 14 Then
                    TailleChaine = e.Graphics.MeasureString(CHAINE2, DeftCodeBarre)
                    LargeurMesuree = TailleChaine.Width
                End If

                X_Ini = (0.04 * Largeur_Page_Points * 3.94) ' marge avant la première colonne

                If LongCodeBarre = True Then
                    X_Ini = X_Ini * 0.8
                End If

                Y_Ini = 10 + 15 * (Hauteur_Page_Points / 297) + Me.DECALAGE_VERTICAL - DECALAGEY_IMPRIMANTE

                If LargeurMesuree <> 0 Then
                    LargeurCadre = LargeurMesuree
                Else
                    LargeurCadre = TailleCodeBarrePasLong_X / 2
                End If
                LargeurCadre = LargeurCadre * Me.COEFCADREX

                'calcul du nombre de cadre dans la ligne
                'puis du nb de ligne pour savoir combien de pages il faut imprimer
                NBCOLONNESPOSSIBLES = CalculNbColonnes(X_Ini, X_Pas, LargeurCadre, Largeur_Page_Points)

                NBCOLONNESApasser = Math.Min(NBCOLONNESPOSSIBLES, Me.NBCOLONNES)

                X_Ini = ((Largeur_Page_Points * 3.94) - NBCOLONNESApasser * LargeurCadre) / (NBCOLONNESApasser + 1)
                X_Pas = LargeurCadre + X_Ini

                'calcul du Pas en Y 
                Y_Pas = Me.calcul_Pas_y(DeftCodeBarre, CoefCadreCommentaireY, CoefCadreTitreY, Me.ESPACECOMMENTAIRE, FontSizeComm)

                NB_CADRES_PAR_PAGE = CalculNbLignes(Y_Ini, Y_Pas, Hauteur_Page_Points) * NBCOLONNESApasser
        End Select

        Dim rPen As New Pen(Color.LightGray)
        Dim X_Actuel As Single = X_Ini
        Dim Y_Actuel As Single = Y_Ini

        Dim iCol As Integer = 0

        ' CADRES_IMPRIMES (the whole job) and CADRES_SUR_PAGE (the current page) are form fields,
        ' so they survive between PrintPage calls. iCol is local, so
        ' each new page restarts at the first row and column.
        While CADRES_IMPRIMES < NB_CODES_BARRES_A_IMPRIMER
            ' A new row starts when iCol is a multiple of the column count; with 3 columns that is
            ' at 0, 3 and 6. The first row keeps Y_Ini.
            If Int(iCol / NBCOLONNESApasser) = iCol / NBCOLONNESApasser Then
                X_Actuel = X_Ini
                If iCol > 0 Then Y_Actuel = Y_Actuel + Y_Pas
            Else
                X_Actuel = X_Actuel + X_Pas
            End If

            Dim FontHeightBarre As Single
            ' GetHeight is scaled by 96 / DPIY. At DPIY 96 the factor is 1, so DPIY must be set
            ' and nonzero before printing.
            FontHeightBarre = (DeftCodeBarre.GetHeight * 1.02) * (96 / DPIY)

            Dim espacecomm1, espacecomm2, espacecomm3 As Integer
            espacecomm1 = 0 'hauteur du titre
            espacecomm2 = 0 'hauteur du code dessous
            espacecomm3 = 0 'espace avant le commentaire

            If IsCodeBarre = True Then
                Dim FontTitreSize As Single

                If Me.FONT_SIZE_TITRE >= 11 Then
                    ' Table size plus the user's offset from 11, kept between table - 6 and table
                    ' + 20. With table size 10, user 14 gives 13, user 40 gives 30 and user 2
                    ' gives 4.
                    FontTitreSize = Math.Min(FontSizeTitre + (Me.FONT_SIZE_TITRE - 11), FontSizeTitre + 20)
                Else
                    FontTitreSize = Math.Max(FontSizeTitre + (Me.FONT_SIZE_TITRE - 11), FontSizeTitre - 6)
                End If
                Dim FontTitre As New Font(Me.FONT_TITRE, FontTitreSize, FontStyle.Regular)


                Dim rLayoutTitleRectangle As New RectangleF()
                rLayoutTitleRectangle = _
                New RectangleF(X_Actuel + Me.DECALAGE_HORIZONTAL, (Y_Actuel + 2), LargeurCadre, _
                               100)

                e.Graphics.TextRenderingHint = TextRenderingHint.AntiAlias
                e.Graphics.DrawString(TITRE, FontTitre, rMyBrushCODEBARRETITLE, rLayoutTitleRectangle, pSf)
                FontTitre.Dispose()
                ' Truncated to Integer, so 14 × 1.3 = 18.2 gives 18. calcul_Pas_y reserves the
                ' same 14 × factor for the title.
                espacecomm1 = 14 * CoefCadreTitreY

            End If

            Dim rLayoutRectangle As New RectangleF()
            rLayoutRectangle = _
            New RectangleF(X_Actuel + Me.DECALAGE_HORIZONTAL, Y_Actuel + espacecomm1, LargeurCadre, _
                           FontHeightBarre)

            e.Graphics.TextRenderingHint = TextRenderingHint.AntiAlias
            e.Graphics.DrawString(CHAINE2, DeftCodeBarre, rMyBrushCODEBARRE, rLayoutRectangle, pSf)

            'ajout de la chaine lisible
            If Me.RadioButtonEAN128.Checked = True Or Me.RadioButtonCode128.Checked = True Then

                Dim FontCodeBarreLisible As New Font("Arial", FontSizeTitre, FontStyle.Regular)


                Dim rLayoutTitleRectangle As New RectangleF()
                rLayoutTitleRectangle = New RectangleF(X_Actuel + Me.DECALAGE_HORIZONTAL, Y_Actuel + espacecomm1 + FontHeightBarre, LargeurCadre, 100)
                e.Graphics.DrawString(CODEDESSOUS, FontCodeBarreLisible, rMyBrushCODEBARRE, rLayoutTitleRectangle, pSf)
                FontCodeBarreLisible.Dispose()
                ' This is the same 2 + FontSizeComm that calcul_Pas_y adds for the readable text.
                espacecomm2 = 2 + FontSizeComm
            End If

            ' Truncated to Integer, so the default 1 gives 1.
            espacecomm3 = 1.3 * ESPACECOMMENTAIRE

            If IsCommentaire = True Then

                Dim FontCommSize As Single

                If Me.FONT_SIZE_COMMENTAIRE >= 11 Then
                    ' Same clamp as the title, also based on the table title size FontSizeTitre.
                    FontCommSize = Math.Min(FontSizeTitre + (Me.FONT_SIZE_COMMENTAIRE - 11), FontSizeTitre + 20)
                Else
                    FontCommSize = Math.Max(FontSizeTitre + (Me.FONT_SIZE_COMMENTAIRE - 11), FontSizeTitre - 6)
                End If


                Dim FontCommentaire As New Font(Me.FONT_COMMENTAIRE, FontCommSize, FontStyle.Regular)


                Dim rLayoutCommentRectangle As New RectangleF()
                rLayoutCommentRectangle = _
                    New RectangleF(X_Actuel + Me.DECALAGE_HORIZONTAL, (Y_Actuel + FontHeightBarre + espacecomm1 + espacecomm3 + espacecomm2), LargeurCadre, _
                                   100)
                e.Graphics.DrawString(TexteCommentaire, FontCommentaire, rMyBrushCODEBARRECOMMENTAIRE, rLayoutCommentRectangle, pSf)
                FontCommentaire.Dispose()


            End If


            If Me.CADRE_AUTOUR = "1" Then

                Dim LargeurRectcadre, HauteurRectcadre As Single

                LargeurRectcadre = LargeurCadre
                ' The frame height is the drawn content scaled by CoefCadreCommentaireY, and the
                ' top is raised by half the extra, so the frame grows evenly above and below. For
                ' example, content 100 with factor 1.2 gives height 120, starting 10 + 2 above
                ' Y_Actuel.
                HauteurRectcadre = ((FontHeightBarre + espacecomm1 + espacecomm3 + 10 + FontSizeComm + espacecomm2)) * CoefCadreCommentaireY

                e.Graphics.DrawRectangle(rPen, _
                    X_Actuel + Me.DECALAGE_HORIZONTAL, Y_Actuel - 2 - ((FontHeightBarre + espacecomm1 + espacecomm3 + 10 + FontSizeComm + espacecomm2)) * (CoefCadreCommentaireY - 1) / 2, LargeurRectcadre, HauteurRectcadre)
            End If

            espacecomm1 = 0
            espacecomm2 = 0
            espacecomm3 = 0


            CADRES_SUR_PAGE = CADRES_SUR_PAGE + 1
            e.HasMorePages = False
            CADRES_IMPRIMES = CADRES_IMPRIMES + 1
            ' When the page is full and some frames remain, ask for another page and leave; the
            ' next PrintPage call resumes from CADRES_IMPRIMES. The test runs after it is counted, so a
            ' job that ends exactly at a page boundary gets no blank page.
            If CADRES_SUR_PAGE > NB_CADRES_PAR_PAGE - 1 And CADRES_IMPRIMES < NB_CODES_BARRES_A_IMPRIMER Then
                e.HasMorePages = True
                CADRES_SUR_PAGE = 0
                rMyBrushCODEBARRE.Dispose() : rMyBrushCODEBARRETITLE.Dispose() : rMyBrushCODEBARRECOMMENTAIRE.Dispose() : rPen.Dispose()
                Exit Sub
            End If
            iCol = iCol + 1
        End While
        ' Resetting the counters here lets the next preview or print start again from the first
        ' frame.
        e.HasMorePages = False
        CADRES_IMPRIMES = 0
        CADRES_SUR_PAGE = 0
        rMyBrushCODEBARRE.Dispose() : rMyBrushCODEBARRETITLE.Dispose() : rMyBrushCODEBARRECOMMENTAIRE.Dispose() : rPen.Dispose()


    End Sub

    ''' <summary>
    ''' Row step in hundredths of an inch: (bar line height + title + readable line + comment gap +
    ''' PpasSautligne + 10) × CCoefCadreY, plus half the spacing between frames. For example, 60 +
    ''' 18 + 0 + 1 + 14 + 10 = 103, times 1, plus 25 gives 128.
    ''' </summary>
    Function calcul_Pas_y(ByVal DrawFont As System.Drawing.Font, ByVal CCoefCadreY As Single, ByVal EspaceTitre As Single, ByVal EspaceCommentaire As Single, ByVal PpasSautligne As Integer) As Single

        'ESPACE ENTRE LES CODES BARRES
        Dim ESPACELIGNE As Single

        ' COMPTEUR D'ESPACE EN "COMMENTAIRES"
        Dim Espace_commentaire As Integer = 0

        Dim PASTEXTE, Commentaire As Integer
        PASTEXTE = 0
        Commentaire = 0

        'ajout du titre dans le calcul
        PASTEXTE = 14 * EspaceTitre
        Espace_commentaire = PASTEXTE

        'texte dessous
        If Me.RadioButtonEAN128.Checked = True Or Me.RadioButtonCode128.Checked = True Then
            Espace_commentaire = Espace_commentaire + 2 + PpasSautligne
        End If

        'commentaire
        Commentaire = 1.3 * EspaceCommentaire
        Espace_commentaire = Espace_commentaire + Commentaire


        Espace_commentaire = Espace_commentaire + PpasSautligne

        Dim FontHeight As Single


        FontHeight = (DrawFont.GetHeight * 1.02) * (96 / DPIY)

        calcul_Pas_y = (FontHeight + Espace_commentaire + 10) * CCoefCadreY
        ESPACELIGNE = Me.ESPACE_ENTRE_CADRES / 2
        calcul_Pas_y += ESPACELIGNE
    End Function
    ''' <summary>
    ''' Arguments are rounded to Integer on the call, then start and step are converted to
    ''' millimetres. For A4 297 with Yini 75 and Ypas 128, (297 - 19) / 32.5 floors to 8. At least
    ''' one row is returned.
    ''' </summary>
    Function CalculNbLignes(ByVal Yini As Integer, ByVal Ypas As Integer, ByVal HauteurPage As Integer) As Integer

        Dim NBYLIGNES, YHAUTEURDISPO As Integer
        Dim YPasMm As Double
        'le nb de lignes se définit par la hauteur de la page - l'espace initial / par le Ypas

        YPasMm = Ypas / 3.94
        YHAUTEURDISPO = HauteurPage - (Yini / 3.94)
        NBYLIGNES = Math.Floor(YHAUTEURDISPO / YPasMm)
        If NBYLIGNES = 0 Then NBYLIGNES = 1

        CalculNbLignes = NBYLIGNES

    End Function
    ''' <summary>
    ''' LargeurPagemm is in millimetres and the frame width is converted to millimetres. Frames are
    ''' dropped until the leftover is at least twice Xini, and at least one is returned. For a 210
    ''' mm page and frames of 185 (46.95 mm), 4 fit with 22.2 mm left, above the 16.8 mm of margin.
    ''' </summary>
    Function CalculNbColonnes(ByVal Xini As Single, ByVal Xpas As Single, ByVal LargeurCadre As Single, ByVal LargeurPagemm As Integer) As Integer
        'arrondi à l'entier inferieur = division entiere
        'il faut ajouter la marge 2 * Xini

        Dim NBCADRESDANSLIGNE As Integer
        Dim LargeurCadremm As Single = LargeurCadre / 3.94 'largeur du cadre

        'Math.Floor fonction entiere inferieure
        NBCADRESDANSLIGNE = Math.Floor(LargeurPagemm / LargeurCadremm)

        While (LargeurPagemm - NBCADRESDANSLIGNE * LargeurCadremm) < (Xini * 2 / 3.94)
            NBCADRESDANSLIGNE = NBCADRESDANSLIGNE - 1
        End While

        CalculNbColonnes = NBCADRESDANSLIGNE
        If CalculNbColonnes <= 0 Then CalculNbColonnes = 1

    End Function

    Sub AperçuUnitaire()

        'On lance l'aperçu du fichier à imprimer
        pDoc.DefaultPageSettings.PaperSize = New PaperSize
        pDoc.PrinterSettings.PrinterName = Me.IMPRIMANTE

        pDoc.DefaultPageSettings.PrinterResolution = New PrinterResolution With {.X = pDoc.PrinterSettings.DefaultPageSettings.PrinterResolution.X, .Y = pDoc.PrinterSettings.DefaultPageSettings.PrinterResolution.Y}
        pDoc.DefaultPageSettings.PrinterResolution.Kind = Me.QUALITE_IMPRESSION
        ' PaperSize is in hundredths of an inch, so 29.7 cm × 39.4 gives 1170.
        pDoc.DefaultPageSettings.PaperSize.Height = Me.HAUTEUR_PAGE * 3.94 * 10
        pDoc.DefaultPageSettings.PaperSize.Width = Me.LARGEUR_PAGE * 3.94 * 10
        With psd
            .Document = pDoc
            .PageSettings.Landscape = Not (Me.FORMAT_PORTRAIT)
            .PageSettings = pDoc.DefaultPageSettings
        End With


        pPreview.ShowIcon = False

        If Me.FORMAT_PORTRAIT = True Then 'portrait
            ' The window size scales with the page, e.g. 1663 × 1050 pixels for A4 portrait;
            ' landscape swaps the factors.
            pPreview.Height = Me.HAUTEUR_PAGE * 5.6 * 10
            pPreview.Width = Me.LARGEUR_PAGE * 5 * 10
        Else
            pPreview.Height = Me.LARGEUR_PAGE * 5 * 10
            pPreview.Width = Me.HAUTEUR_PAGE * 5.6 * 10
        End If
        pPreview.PrintPreviewControl.Zoom = 0.96

        pPreview.ShowDialog()
    End Sub


    Sub Imprimer()

        ' On paramètre l'imprimante à partir des réglages :
        '                   la taille de la page
        '                   l'orientation de la page
        '                   l'imprimante

        pDoc.DefaultPageSettings.PaperSize = New PaperSize
        pDoc.PrinterSettings.PrinterName = Me.IMPRIMANTE

        pDoc.DefaultPageSettings.PrinterResolution = New PrinterResolution With {.X = pDoc.PrinterSettings.DefaultPageSettings.PrinterResolution.X, .Y = pDoc.PrinterSettings.DefaultPageSettings.PrinterResolution.Y}
        pDoc.DefaultPageSettings.PrinterResolution.Kind = Me.QUALITE_IMPRESSION
        pDoc.DefaultPageSettings.PaperSize.Height = Me.HAUTEUR_PAGE * 3.94 * 10
        pDoc.DefaultPageSettings.PaperSize.Width = Me.LARGEUR_PAGE * 3.94 * 10

        With psd
            .Document = pDoc
            .PageSettings.Landscape = Not (Me.FORMAT_PORTRAIT)
            .PageSettings = pDoc.DefaultPageSettings
        End With


        ' Print raises PrintPage once per page until HasMorePages is false; a preview leaves its
        ' own controller on pDoc, so the printer's is set again first.
        pDoc.PrintController = New StandardPrintController()
        pDoc.Print()

    End Sub


    ''' <summary>
    ''' Returns "" unless given exactly 7 digits; otherwise it appends the check digit and returns
    ''' the font-encoded string.
    ''' </summary>
    Public Function EAN8(ByVal chaine As String) As String
        Dim i As Integer, code As String

        EAN8 = ""
        If Len(chaine) <> 7 Then Exit Function

        For i = 1 To 7
            If Asc(Mid$(chaine, i, 1)) < Asc("0") Or _
            Asc(Mid$(chaine, i, 1)) > Asc("9") Then Exit Function
        Next i

        ' Digits 7, 5, 3 and 1 are weighted 3, and digits 6, 4 and 2 are weighted 1. For
        ' "1234567", 16 × 3 + 12 = 60, so the check digit is 0, giving "12345670".
        chaine = chaine & CleDeControleEAN8(chaine)
        '‘:’ pour entamer la chaîne de codes ;
        '‘A’ correspondant à 41h pour un EAN8 ;
        '‘*’ pour terminer la chaîne « dure » des codes ;
        '‘+’ pour terminer la chaîne brute
        '******* EXPLICATION **************************
        '65 = A
        'en hexadecimal = 41
        '*****************************************

        code = ":"
        ' Digits 1 to 4 map to A to J and digits 5 to 8 to a to j, so "12345670" encodes as
        ' ":BCDE*fgha+".
        For i = 1 To 4
            code = code & Chr(65 + Val(Mid$(chaine, i, 1)))
        Next i
        code = code & "*"
        For i = 5 To 8
            code = code & Chr(97 + Val(Mid$(chaine, i, 1)))
        Next i
        code = code & "+"

        EAN8 = code

    End Function

    ''' <summary>
    ''' Returns "" unless given exactly 12 digits; otherwise it appends the check digit and returns
    ''' the font-encoded string: the first digit, digits 2 to 7 from set A or B as the first
    ''' digit's parity pattern says, "*", digits 8 to 13, "+".
    ''' </summary>
    Public Function EAN13(ByVal chaine As String) As String
        Dim i As Integer, code As String
        Dim Parite As String

        EAN13 = ""
        If Len(chaine) <> 12 Then Exit Function

        For i = 1 To 12
            If Asc(Mid$(chaine, i, 1)) < Asc("0") Or _
            Asc(Mid$(chaine, i, 1)) > Asc("9") Then Exit Function
        Next i

        chaine = chaine & CleDeControleEAN13(chaine)

        ' One pattern per first digit: A for digits from 65, B for digits from 75.
        Parite = Choose(Val(Mid$(chaine, 1, 1)) + 1, "AAAAAA", "AABABB", "AABBAB", "AABBBA", "ABAABB", _
                        "ABBAAB", "ABBBAA", "ABABAB", "ABABBA", "ABBABA")

        code = Mid$(chaine, 1, 1)
        For i = 2 To 7
            If Mid$(Parite, i - 1, 1) = "A" Then
                code = code & Chr(65 + Val(Mid$(chaine, i, 1)))
            Else
                code = code & Chr(75 + Val(Mid$(chaine, i, 1)))
            End If
        Next i
        code = code & "*"
        For i = 8 To 13
            code = code & Chr(97 + Val(Mid$(chaine, i, 1)))
        Next i
        code = code & "+"

        EAN13 = code

    End Function

    ''' <summary>
    ''' Check digit of an EAN code, as text: from the last digit leftwards the weights are 3, 1, 3...
    ''' </summary>
    Private Function CleDeControleEAN(ByVal chaine As String) As String
        Dim i As Integer, T As Integer

        For i = Len(chaine) To 1 Step -1
            T = T + Val(Mid$(chaine, i, 1)) * If((Len(chaine) - i) Mod 2 = 0, 3, 1)
        Next i

        CleDeControleEAN = ((10 - (T Mod 10)) Mod 10).ToString
    End Function

    Public Function CleDeControleEAN8(ByVal chaine As String) As String
        CleDeControleEAN8 = CleDeControleEAN(chaine)
    End Function

    Public Function CleDeControleEAN13(ByVal chaine As String) As String
        CleDeControleEAN13 = CleDeControleEAN(chaine)
    End Function

    ''' <summary>
    ''' "Code 128" font string: start, data, modulo-103 check character, stop. "" for an empty code
    ''' or a character outside ASCII 32 to 127.
    ''' </summary>
    Public Function Code128(ByVal chaine As String) As String
        Code128 = Encoder128(chaine, False)
    End Function

    ''' <summary>
    ''' As Code128, with FNC1 right after the start character.
    ''' </summary>
    Public Function EAN128(ByVal chaine As String) As String
        EAN128 = Encoder128(chaine, True)
    End Function

    ''' <summary>
    ''' Set C carries pairs of digits where that is shorter (a run of 4 digits, at the start or end,
    ''' or of 6 inside the code), set B the rest. Symbol value v is drawn as Chr(v + 32) below 95
    ''' and Chr(v + 100) from 95.
    ''' </summary>
    Private Function Encoder128(ByVal chaine As String, ByVal FNC1 As Boolean) As String
        Dim valeurs As New List(Of Integer)
        Dim i As Integer = 1
        Dim jeuC As Boolean
        Dim n As Integer = Len(chaine)

        Encoder128 = ""
        If n = 0 Then Exit Function
        For Each c As Char In chaine
            If AscW(c) < 32 Or AscW(c) > 127 Then Exit Function
        Next

        jeuC = ChiffresSuivants(chaine, 1) >= 4 Or (n = 2 And ChiffresSuivants(chaine, 1) = 2)
        valeurs.Add(If(jeuC, 105, 104))
        If FNC1 Then valeurs.Add(102)

        While i <= n
            If jeuC Then
                If ChiffresSuivants(chaine, i) >= 2 Then
                    valeurs.Add(Val(Mid$(chaine, i, 2)))
                    i += 2
                Else
                    valeurs.Add(100)
                    jeuC = False
                End If
            Else
                Dim nbChiffres As Integer = ChiffresSuivants(chaine, i)
                If (nbChiffres >= 4 And i + nbChiffres - 1 = n) Or nbChiffres >= 6 Then
                    ' An odd run leaves its first digit in set B.
                    If nbChiffres Mod 2 = 1 Then
                        valeurs.Add(AscW(Mid$(chaine, i, 1)) - 32)
                        i += 1
                    End If
                    valeurs.Add(99)
                    jeuC = True
                Else
                    valeurs.Add(AscW(Mid$(chaine, i, 1)) - 32)
                    i += 1
                End If
            End If
        End While

        Dim somme As Integer = valeurs(0)
        For i = 1 To valeurs.Count - 1
            somme += valeurs(i) * i
        Next
        valeurs.Add(somme Mod 103)
        valeurs.Add(106)

        Dim code As String = ""
        For Each v As Integer In valeurs
            code &= If(v < 95, ChrW(v + 32), ChrW(v + 100))
        Next
        Encoder128 = code
    End Function

    Private Function ChiffresSuivants(ByVal chaine As String, ByVal debut As Integer) As Integer
        Dim nb As Integer = 0
        While debut + nb <= Len(chaine) AndAlso Char.IsDigit(Mid$(chaine, debut + nb, 1))
            nb += 1
        End While
        Return nb
    End Function


End Class
