' Main window of the barcode program, with the startup, closing, key-filter, code-type and theme
' handlers, plus many public fields that hold shared layout, colour, licence and type state.
' Settings live under the "gxname"/"nor" section through GetSetting and SaveSetting. Load sets the
' licence status from clein, counts launches, refills the code list and restores the kept title
' and comment. The four type radio buttons all go through ChangerTypeCode, which saves the type,
' resets the labels and trims the code to fit. The three theme items each apply their colours and
' then call ChoisirTheme to tick the item and save the choice.
Imports System.Runtime.InteropServices
Imports System.Drawing.Drawing2D
Imports System.Drawing.Printing
Imports System.Math
Imports System.Net.Mail
Imports System.NET

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class Form1
    Inherits System.Windows.Forms.Form

    'Form remplace la méthode Dispose pour nettoyer la liste des composants.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Designer components are released only when disposing is True; the base Dispose runs in
        ' every case.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requise par le Concepteur Windows Form
    Private components As System.ComponentModel.IContainer

    Friend WithEvents ÀproposdeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem6 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripStatusLabel3 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusLabel2 As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripTypeCode As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripStatusDigits As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents ToolStripButton2 As System.Windows.Forms.ToolStripButton
    Friend WithEvents Button2 As System.Windows.Forms.Button
    Friend WithEvents Button4 As System.Windows.Forms.Button
    Friend WithEvents Button3 As System.Windows.Forms.Button
    Friend WithEvents GroupBox4 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonCodeAleatoire As System.Windows.Forms.Button
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    Friend WithEvents TableauToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem10 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents TxtTitre As System.Windows.Forms.TextBox
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents DemandeDévoluationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents ButtonValider As System.Windows.Forms.Button
    Friend WithEvents ThèmeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents VertToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents GrisToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem7 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Button1 As System.Windows.Forms.Button
    Friend WithEvents Button5 As System.Windows.Forms.Button
    Friend WithEvents Button6 As System.Windows.Forms.Button
    Friend WithEvents Button7 As System.Windows.Forms.Button
    Friend WithEvents Button8 As System.Windows.Forms.Button
    Friend WithEvents BleuToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripNewVersionDispo As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents PlanchesPrédéfiniesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FAQToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem11 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Button9 As System.Windows.Forms.Button
    Friend WithEvents VersionComplèteToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

    Dim chaine As String
    Public AR As String = "" 'La chaine est elle rallongée avec ajout du 7 ?
    Public AC As String = ""  'La chaine est elle rognée pour être rendue 'lisible'?
    ''' <summary>
    ''' Form1_Load sets this to 3 when clein returns True and to 0 otherwise.
    ''' </summary>
    Public STATUTLICENCE As Short 'STATUT DE LA LICENCE: 0=DEMO 1=Gourmet 2=FULL
    Public VCOMP As Boolean = False 'Si 'TRUE' alors version complète, si 'FALSE' version allégée
    ''' <summary>
    ''' Combo_Code_KeyPress shows its AZERTY notice only while this is 0, and adds one for each key
    ''' it substitutes.
    ''' </summary>
    Public NBENVOI As Integer = 0 'Utilisé pour empécher d'envoyer 10000 fois le message de substitution d'AZERTY
    ''' <summary>
    ''' Form1_Activated uses this as a once-only flag: it is 0 until the first activation and 1
    ''' after it.
    ''' </summary>
    Public LANCEUNIQUE As Integer = 0
    ''' <summary>
    ''' This is the stored launch count plus one, held as a Double because Val returns a Double.
    ''' </summary>
    Public COMPTEURFIC_NUM As Double
    Public Q2 As Short
    Public FamilyName As String
    Dim EANFINAL, PARTIEDROITE As String
    Public CODEBINAIRE As String
    Private CLE, ORDONNEEY, ABSCISSEX, XIMPR, YIMPR As Integer 'Varible pour la planche (sheet) (X,Y) et utilisée aussi
    'pour les coordonnées de départ du dessin
    'décalage en X et Y sur le PictureBox pour que le CodeBarres soit positionné avec marges
    Private ESPACE As Char = " "c 'Caractère pour valeur binaire transparente
    Public CHEMIN As String
    Private RANG As Integer
    Public VERSBAS As Integer = 12
    ''' <summary>
    ''' This array has bounds 0 to 9 and 0 to 3, so it holds 10 by 4 elements, as does CARACTERE.
    ''' </summary>
    Public A(9, 3) As Object
    Public CARACTERE(9, 3) As Object
    Public FONTCOURANTE As String = "Code EAN13"
    Public TAILLECODEBARRE As Integer = 3
    Public NBCOLONNES As Integer = 2
    ''' <summary>
    ''' Form1_Load clamps this into ListNbCodeBarres' Minimum..Maximum range before showing it.
    ''' </summary>
    Public NBCODE_BARRES As Integer = 10
    Public HAUTEUR_PAGE As Single
    Public LARGEUR_PAGE As Single
    Public LIMITERNBCOLONNES As String = "0"
    Public CADRE_AUTOUR As String = "0"
    Public FORMAT_PORTRAIT As Boolean = True
    Public COEFCADREX As Single = 1
    Public COEFCADREY As Single = 1
    Public CADRES_IMPRIMES As Integer
    Public CADRES_SUR_PAGE As Integer
    Public IMPRIMANTE As String
    Public COULEUR_CODE_BARRE As String
    Public COULEUR_TITRE As String 'Couleur du titre
    Public COULEUR_COMMENTAIRE As String
    Public QUALITE_IMPRESSION As Integer
    Public ESPACE_ENTRE_CADRES As Single
    Public ESPACETITRE As Single
    Public ESPACECOMMENTAIRE As Single
    Public DECALAGE_VERTICAL As Single
    Public DECALAGE_HORIZONTAL As Single
    Public FONT_TITRE As String
    Public FONT_COMMENTAIRE As String
    Public FONT_SIZE_TITRE As Single
    Public FONT_SIZE_COMMENTAIRE As Single
    Public VERSION_COURANTE As String = "1.10"
    Public THEME_COULEUR As String
    Public FrmTableau As Tableau = New Tableau()

    ''' <summary>
    ''' Field initializers run during construction, before InitializeComponent in New, so this reads
    ''' the vertical DPI from a Graphics made on the form at that moment.
    ''' </summary>
    Public DPIY As Single = Me.CreateGraphics().DpiY

    ''' <summary>
    ''' These are capability indexes for GetDeviceCaps, named after the GDI constants for logical
    ''' pixels per inch along X and for the printable area's physical X offset.
    ''' </summary>
    Public Const LOGPIXELSX = 88
    Public Const PHYSICALOFFSETX = 112
    Public DVINE As Boolean = False

    Dim webClient As New System.Net.WebClient
    Public INCHES As Boolean = False

    ''' <summary>
    ''' The "A" aliases are the ANSI entry points, so the String arguments are marshalled as ANSI
    ''' text.
    ''' </summary>
    Private Declare Function ShellExecute Lib "shell32.dll" Alias "ShellExecuteA" (ByVal hwnd As Integer, ByVal lpOperation As String,
                 ByVal lpFile As String, ByVal lpParameters As String,
                 ByVal lpDirectory As String, ByVal nShowCmd As Integer) As Integer
    Private Declare Function GetWindowsDirectory Lib "kernel32" Alias "GetWindowsDirectoryA" (ByVal lpBuffer As String, ByVal nSize As Integer) As Integer
    Private Declare Function AddFontResource Lib "gdi32" Alias "AddFontResourceA" (ByVal lpFileName As String) As Long

    ''' <summary>
    ''' This takes a device context handle and one capability index, such as the constants above,
    ''' and returns that device's value.
    ''' </summary>
    Public Declare Function GetDeviceCaps Lib "gdi32.dll" (
        ByVal hdc As IntPtr,
        ByVal capIndex As Integer) As Integer

    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub Form1_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim enregistre As Boolean = False
        Init_Reglages()

        ' A missing licence file or folder means the trial.
        Try
            enregistre = clein()
        Catch ex As Exception
        End Try
        If enregistre Then
            STATUTLICENCE = 3
            ' Setting Tag to a string here is what lets ChangerTypeCode start saving TYC, because
            ' Tag is Nothing until this point.
            Combo_Code.Tag = "1"
            Me.Text = "Barcode Express - Full Version"
            ' A licensed run disables the menu item that opens the deve dialog.
            DévérToolStripMenuItem.Enabled = False
        Else
            STATUTLICENCE = 0
            Combo_Code.Tag = "0"
            Me.Text = "Barcode Express - Trial Version"
        End If

        ' Launches are counted so that secondniveau tests real starts.
        COMPTEURFIC_NUM = Val(GetSetting("gxname", "nor", "NBL", "0")) + 1
        ' The new count is written back at once, so it counts this start even if the program stops
        ' later. For example, a stored "4" becomes 5 and is saved as "5".
        SaveSetting("gxname", "nor", "NBL", COMPTEURFIC_NUM.ToString)
        Q2 = 1

        ' The keys run from "1" to "100". Str gives positive numbers a leading space, such as "
        ' 7", and Trim turns that into "7". Empty values are skipped, so gaps in the numbering are
        ' allowed, and the list follows the key order.
        For i As Integer = 1 To 100
            Dim code As String = GetSetting("gxname", "nor", Trim(Str(i)), "")
            If code <> "" Then Combo_Code.Items.Add(code)
        Next
        ' For example, with NBCODE_BARRES at 10 and a Maximum of 8, the control shows 8.
        ' NBCODE_BARRES itself is not changed.
        ListNbCodeBarres.Value = Math.Max(ListNbCodeBarres.Minimum, Math.Min(ListNbCodeBarres.Maximum, NBCODE_BARRES))

        ' A title or comment kept at closing comes back with its box ticked.
        Dim titre As String = GetSetting("gxname", "nor", "MTI", "")
        Dim commentaire As String = GetSetting("gxname", "nor", "MCO", "")
        ' An empty stored value means nothing was kept, so the text box and its check box stay as
        ' the designer set them.
        If titre <> "" Then
            TxtTitre.Text = titre
            CheckBox1.Checked = True
        End If
        If commentaire <> "" Then
            TxtCommentaire.Text = commentaire
            CheckBox2.Checked = True
        End If
    End Sub

    Private Sub Form1_Activated(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Activated
        ' Activated fires every time the window regains focus. The flag limits the focus move and
        ' the version check to the first activation.
        If LANCEUNIQUE = 0 Then
            LANCEUNIQUE = 1
            Combo_Code.Focus()
            ' The status label is shown only when NouvelleVersionDisponible returns True.
            ToolStripNewVersionDispo.Visible = NouvelleVersionDisponible()
        End If
    End Sub

    Private Sub Form1_FormClosing(ByVal sender As Object, ByVal e As FormClosingEventArgs) Handles MyBase.FormClosing
        ' An unticked box stores "", which Form1_Load then reads as nothing kept.
        SaveSetting("gxname", "nor", "MTI", If(CheckBox1.Checked, TxtTitre.Text, ""))
        SaveSetting("gxname", "nor", "MCO", If(CheckBox2.Checked, TxtCommentaire.Text, ""))
    End Sub

    ''' <summary>
    ''' End stops the whole process immediately, so other open forms such as FrmTableau get no
    ''' closing events of their own.
    ''' </summary>
    Private Sub Form1_FormClosed(ByVal sender As Object, ByVal e As FormClosedEventArgs) Handles MyBase.FormClosed
        End
    End Sub

    ''' <summary>
    ''' EAN 8 and EAN 13 take digits and control keys only. On an AZERTY keyboard the unshifted
    ''' digit row becomes its digit, with one notice.
    ''' </summary>
    Private Sub Combo_Code_KeyPress(ByVal sender As Object, ByVal e As KeyPressEventArgs) Handles Combo_Code.KeyPress
        ' The filter applies only to the EAN types; EAN 128 and Code 128 accept any key.
        If Not (RadioButtonEAN8.Checked Or RadioButtonEAN13.Checked) Then Exit Sub
        ' Control characters such as Backspace pass through untouched.
        If Char.IsControl(e.KeyChar) Or (e.KeyChar >= "0"c And e.KeyChar <= "9"c) Then Exit Sub

        ' The position in the AZERTY digit row picks the digit. For example, "é" at index 1
        ' becomes "2" and "à" at index 9 becomes "0"; the doubled quote in the literal is a single
        ' quote character.
        Dim rang As Integer = "&é""'(-è_çà".IndexOf(e.KeyChar)
        If rang >= 0 Then
            e.KeyChar = "1234567890"(rang)
            If NBENVOI = 0 Then MsgBox("AZERTY keyboard: the digits typed without Shift are turned into digits.", MsgBoxStyle.Information, "Barcode Express")
            NBENVOI = NBENVOI + 1
        Else
            ' Any other key is discarded.
            e.Handled = True
        End If
    End Sub

    Private Sub RadioButtonEAN8_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonEAN8.CheckedChanged
        ' CheckedChanged also fires on the button that loses its check, so only the newly checked
        ' button calls ChangerTypeCode. Types 1 and 2 pass the EAN lengths without the check
        ' digit, 7 and 12.
        If RadioButtonEAN8.Checked Then ChangerTypeCode(1, 7, "7 digit code", "EAN 8", "(7+1 digits)")
    End Sub

    Private Sub RadioButtonEAN13_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonEAN13.CheckedChanged
        If RadioButtonEAN13.Checked Then ChangerTypeCode(2, 12, "12 digit code", "EAN 13", "(12+1 digits)")
    End Sub

    Private Sub RadioButtonEAN128_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonEAN128.CheckedChanged
        If RadioButtonEAN128.Checked Then ChangerTypeCode(3, 40, "EAN 128 code", "EAN 128", "")
    End Sub

    Private Sub RadioButtonCode128_CheckedChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles RadioButtonCode128.CheckedChanged
        If RadioButtonCode128.Checked Then ChangerTypeCode(4, 40, "Code 128 code", "CODE 128", "")
    End Sub

    ''' <summary>
    ''' Keeps the type in TYC (1 to 4), sets the code box's length and the labels, and makes the code
    ''' fit the new type: EAN codes keep their digits only, up to their length.
    ''' </summary>
    Private Sub ChangerTypeCode(ByVal Type As Integer, ByVal Longueur As Integer, ByVal Libelle As String, ByVal NomType As String, ByVal Chiffres As String)
        ' Only types 1 and 2 (EAN 8 and EAN 13) are treated as EAN.
        Dim EAN As Boolean = (Type <= 2)
        Dim code As String = Combo_Code.Text

        ' The designer checks EAN 13 before Load has set Combo_Code.Tag: that choice is not kept.
        If Combo_Code.Tag IsNot Nothing Then SaveSetting("gxname", "nor", "TYC", Type.ToString)
        Combo_Code.MaxLength = Longueur
        Label2.Text = Libelle
        Label1.Visible = EAN
        LabelCleControle.Visible = EAN
        LabelCleControle.Text = ""
        TextBox_CodeDessous.Text = ""
        RichTextBox1.Text = ""
        ToolStripTypeCode.Text = NomType
        ToolStripStatusDigits.Text = Chiffres

        ' For example, "12a-345678901234" under EAN 13 keeps only its digits, "12345678901234",
        ' and the next line cuts that to "123456789012".
        If EAN Then code = New String(code.Where(Function(c) c >= "0"c And c <= "9"c).ToArray())
        If code.Length > Longueur Then code = code.Substring(0, Longueur)
        ' Assigning a different Text raises TextChanged. An unchanged text would raise nothing, so
        ' the handler is called directly to make sure the code is processed again under the new
        ' type either way.
        If code <> Combo_Code.Text Then
            Combo_Code.Text = code
        Else
            Combo_Code_TextChanged(Combo_Code, System.EventArgs.Empty)
        End If
        ' Only the two 128 types call creerCodebarre here, and only for codes of at least two
        ' characters.
        If Not EAN And code.Length > 1 Then creerCodebarre()
    End Sub

    Private Sub QuitterToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles QuitterToolStripMenuItem1.Click
        Me.Close()
    End Sub

    Private Sub AperçuAvantImpressionToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles AperçuAvantImpressionToolStripMenuItem1.Click
        Apercu()
    End Sub

    Private Sub ImprimerToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImprimerToolStripMenuItem2.Click
        impression()
    End Sub

    Private Sub ImporterVersExcelToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImporterVersExcelToolStripMenuItem.Click
        LancerImportExcel()
    End Sub

    Private Sub ImporterVersOpenOfficeToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ImporterVersOpenOfficeToolStripMenuItem.Click
        LancerImportOpenOffice()
    End Sub

    Private Sub DévérToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles DévérToolStripMenuItem.Click
        deve.ShowDialog()
    End Sub

    Private Sub ContacterLauteurToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ContacterLauteurToolStripMenuItem.Click
        Contact()
    End Sub

    Private Sub VersionComplèteToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VersionComplèteToolStripMenuItem.Click
        LancerPageWeb("https://www.barcode-vendor.example/BarcodeExpress.html")
    End Sub

    Private Sub BleuToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles BleuToolStripMenuItem.Click
        CouleursBleu()
        ' THEME_COULEUR and THC hold "0" for blue, "1" for green and "2" for grey.
        ChoisirTheme(BleuToolStripMenuItem, "0")
    End Sub

    Private Sub VertToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles VertToolStripMenuItem.Click
        CouleursVert()
        ChoisirTheme(VertToolStripMenuItem, "1")
    End Sub

    Private Sub GrisToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles GrisToolStripMenuItem.Click
        CouleursGris()
        ChoisirTheme(GrisToolStripMenuItem, "2")
    End Sub

    ''' <summary>
    ''' The items are compared by reference, so exactly the chosen one of the three is ticked before
    ''' the theme code is kept and saved.
    ''' </summary>
    Private Sub ChoisirTheme(ByVal Choix As ToolStripMenuItem, ByVal Theme As String)
        BleuToolStripMenuItem.Checked = (Choix Is BleuToolStripMenuItem)
        VertToolStripMenuItem.Checked = (Choix Is VertToolStripMenuItem)
        GrisToolStripMenuItem.Checked = (Choix Is GrisToolStripMenuItem)
        THEME_COULEUR = Theme
        SaveSetting("gxname", "nor", "THC", Theme)
    End Sub

End Class
