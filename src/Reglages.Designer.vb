Partial Class Reglages
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Reglages))
        Me.Button1 = New System.Windows.Forms.Button()
        Me.CheckBoxCadre = New System.Windows.Forms.CheckBox()
        Me.ListNbColonnes = New System.Windows.Forms.NumericUpDown()
        Me.NumericCoefCadreY = New System.Windows.Forms.NumericUpDown()
        Me.NumericCoefCadreX = New System.Windows.Forms.NumericUpDown()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.ComboTaille = New System.Windows.Forms.ComboBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.PictureBoxCouleurCommentaire = New System.Windows.Forms.PictureBox()
        Me.PictureBoxCouleurTitre = New System.Windows.Forms.PictureBox()
        Me.PictureBoxCouleurCodeBarre = New System.Windows.Forms.PictureBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.ListNbCodeBarres = New System.Windows.Forms.NumericUpDown()
        Me.ListHauteurPage = New System.Windows.Forms.NumericUpDown()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.ListLargeurPage = New System.Windows.Forms.NumericUpDown()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.RBcm = New System.Windows.Forms.RadioButton()
        Me.RbInches = New System.Windows.Forms.RadioButton()
        Me.CheckBoxLimiter = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.GroupBox8 = New System.Windows.Forms.GroupBox()
        Me.PictureBoxPaysage = New System.Windows.Forms.PictureBox()
        Me.PictureBoxPortrait = New System.Windows.Forms.PictureBox()
        Me.RadioButtonPaysage = New System.Windows.Forms.RadioButton()
        Me.RadioButtonPortrait = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.cboPrinter = New System.Windows.Forms.ComboBox()
        Me.ComboPrintResolution = New System.Windows.Forms.ComboBox()
        Me.Label68 = New System.Windows.Forms.Label()
        Me.Label31 = New System.Windows.Forms.Label()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.GroupBox6 = New System.Windows.Forms.GroupBox()
        Me.NumericEspaceVertical = New System.Windows.Forms.NumericUpDown()
        Me.Label12 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TrackBarEspaceVertical = New System.Windows.Forms.TrackBar()
        Me.GroupBox7 = New System.Windows.Forms.GroupBox()
        Me.NumericEspaceTitre = New System.Windows.Forms.NumericUpDown()
        Me.Label13 = New System.Windows.Forms.Label()
        Me.Label14 = New System.Windows.Forms.Label()
        Me.TrackBarEspaceTitre = New System.Windows.Forms.TrackBar()
        Me.GroupBox9 = New System.Windows.Forms.GroupBox()
        Me.NumericComment = New System.Windows.Forms.NumericUpDown()
        Me.Label16 = New System.Windows.Forms.Label()
        Me.Label15 = New System.Windows.Forms.Label()
        Me.TrackBarComment = New System.Windows.Forms.TrackBar()
        Me.ButtonPoliceTitre = New System.Windows.Forms.Button()
        Me.TextBoxPoliceTitre = New System.Windows.Forms.TextBox()
        Me.FontDialog1 = New System.Windows.Forms.FontDialog()
        Me.TextBoxPoliceCommentaire = New System.Windows.Forms.TextBox()
        Me.ButtonPoliceCommentaire = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabReglages = New System.Windows.Forms.TabPage()
        Me.GroupBox12 = New System.Windows.Forms.GroupBox()
        Me.NumericDecalHorizontal = New System.Windows.Forms.NumericUpDown()
        Me.NumericDecalVertical = New System.Windows.Forms.NumericUpDown()
        Me.Label21 = New System.Windows.Forms.Label()
        Me.Label22 = New System.Windows.Forms.Label()
        Me.TrackBarDecalHorizontal = New System.Windows.Forms.TrackBar()
        Me.Label19 = New System.Windows.Forms.Label()
        Me.Label20 = New System.Windows.Forms.Label()
        Me.TrackBarDecalVertical = New System.Windows.Forms.TrackBar()
        Me.TabImpression = New System.Windows.Forms.TabPage()
        Me.GroupBox5 = New System.Windows.Forms.GroupBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.GroupBox10 = New System.Windows.Forms.GroupBox()
        Me.Label18 = New System.Windows.Forms.Label()
        Me.GroupBox11 = New System.Windows.Forms.GroupBox()
        Me.Label17 = New System.Windows.Forms.Label()
        Me.TabPlanches = New System.Windows.Forms.TabPage()
        Me.GroupBox_Rol = New System.Windows.Forms.GroupBox()
        Me.Label28 = New System.Windows.Forms.Label()
        Me.Label27 = New System.Windows.Forms.Label()
        Me.NbEtiquettesRouleau = New System.Windows.Forms.NumericUpDown()
        Me.NumericLargeurEtiquette = New System.Windows.Forms.NumericUpDown()
        Me.Label25 = New System.Windows.Forms.Label()
        Me.NumericHauteurEtiquette = New System.Windows.Forms.NumericUpDown()
        Me.Label26 = New System.Windows.Forms.Label()
        Me.GroupBoxA4 = New System.Windows.Forms.GroupBox()
        Me.RdButton_2x6_A4 = New System.Windows.Forms.RadioButton()
        Me.RdButton_3x7_A4 = New System.Windows.Forms.RadioButton()
        Me.RdButton_3x8_A4 = New System.Windows.Forms.RadioButton()
        Me.RdButton_4x9_A4 = New System.Windows.Forms.RadioButton()
        Me.RdButton_2x7_A4 = New System.Windows.Forms.RadioButton()
        Me.RdButton_5x13_A4 = New System.Windows.Forms.RadioButton()
        Me.RdButton_3x9_A4 = New System.Windows.Forms.RadioButton()
        Me.GroupBoxUS_Letter = New System.Windows.Forms.GroupBox()
        Me.RdButton_2x5_US = New System.Windows.Forms.RadioButton()
        Me.RdButton_4x8_US = New System.Windows.Forms.RadioButton()
        Me.RdButton_3x10_US = New System.Windows.Forms.RadioButton()
        Me.RdButton_5x10_US = New System.Windows.Forms.RadioButton()
        Me.GroupBoxA5 = New System.Windows.Forms.GroupBox()
        Me.RdButton_3x4_A5 = New System.Windows.Forms.RadioButton()
        Me.GroupBoxEntete = New System.Windows.Forms.GroupBox()
        Me.RadioButtonUS_Letter = New System.Windows.Forms.RadioButton()
        Me.RadioButtonA5 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonA4 = New System.Windows.Forms.RadioButton()
        Me.RdButton_Rouleau = New System.Windows.Forms.RadioButton()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Label24 = New System.Windows.Forms.Label()
        Me.Label23 = New System.Windows.Forms.Label()
        Me.ButtonAppliquerReglages = New System.Windows.Forms.Button()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        CType(Me.ListNbColonnes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericCoefCadreY, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericCoefCadreX, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCouleurCommentaire, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCouleurTitre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxCouleurCodeBarre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListNbCodeBarres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListHauteurPage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListLargeurPage, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox8.SuspendLayout()
        CType(Me.PictureBoxPaysage, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxPortrait, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.GroupBox6.SuspendLayout()
        CType(Me.NumericEspaceVertical, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarEspaceVertical, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox7.SuspendLayout()
        CType(Me.NumericEspaceTitre, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarEspaceTitre, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox9.SuspendLayout()
        CType(Me.NumericComment, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarComment, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabControl1.SuspendLayout()
        Me.TabReglages.SuspendLayout()
        Me.GroupBox12.SuspendLayout()
        CType(Me.NumericDecalHorizontal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericDecalVertical, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarDecalHorizontal, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.TrackBarDecalVertical, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TabImpression.SuspendLayout()
        Me.GroupBox5.SuspendLayout()
        Me.GroupBox10.SuspendLayout()
        Me.GroupBox11.SuspendLayout()
        Me.TabPlanches.SuspendLayout()
        Me.GroupBox_Rol.SuspendLayout()
        CType(Me.NbEtiquettesRouleau, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericLargeurEtiquette, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.NumericHauteurEtiquette, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.TrackBarEspaceVertical.Maximum = 120
        Me.TrackBarEspaceTitre.Maximum = 40
        Me.TrackBarEspaceTitre.Minimum = 8
        Me.TrackBarComment.Maximum = 45
        Me.TrackBarDecalHorizontal.Maximum = 40
        Me.TrackBarDecalHorizontal.Minimum = -40
        Me.TrackBarDecalVertical.Maximum = 35
        Me.TrackBarDecalVertical.Minimum = -35
        Me.GroupBoxA4.SuspendLayout()
        Me.GroupBoxUS_Letter.SuspendLayout()
        Me.GroupBoxA5.SuspendLayout()
        Me.GroupBoxEntete.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'Button1
        '
        Me.Button1.AccessibleDescription = "Close"
        Me.Button1.AccessibleName = "Close"
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(500, 612)
        Me.Button1.Margin = New System.Windows.Forms.Padding(4)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(176, 28)
        Me.Button1.TabIndex = 52
        Me.Button1.Text = "Close"
        Me.Button1.UseVisualStyleBackColor = True
        '
        'CheckBoxCadre
        '
        Me.CheckBoxCadre.AccessibleDescription = "cadre autour"
        Me.CheckBoxCadre.AccessibleName = "cadre autour"
        Me.CheckBoxCadre.AutoSize = True
        Me.CheckBoxCadre.Checked = True
        Me.CheckBoxCadre.CheckState = System.Windows.Forms.CheckState.Checked
        Me.CheckBoxCadre.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.CheckBoxCadre.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxCadre.Location = New System.Drawing.Point(44, 506)
        Me.CheckBoxCadre.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxCadre.Name = "CheckBoxCadre"
        Me.CheckBoxCadre.Size = New System.Drawing.Size(172, 21)
        Me.CheckBoxCadre.TabIndex = 3
        Me.CheckBoxCadre.Text = "Frame around barcode"
        Me.CheckBoxCadre.UseVisualStyleBackColor = True
        '
        'ListNbColonnes
        '
        Me.ListNbColonnes.AccessibleDescription = "Column number"
        Me.ListNbColonnes.AccessibleName = "Column number"
        Me.ListNbColonnes.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListNbColonnes.Location = New System.Drawing.Point(465, 45)
        Me.ListNbColonnes.Margin = New System.Windows.Forms.Padding(4)
        Me.ListNbColonnes.Maximum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.ListNbColonnes.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ListNbColonnes.Name = "ListNbColonnes"
        Me.ListNbColonnes.Size = New System.Drawing.Size(43, 21)
        Me.ListNbColonnes.TabIndex = 29
        Me.ListNbColonnes.Value = New Decimal(New Integer() {2, 0, 0, 0})
        '
        'NumericCoefCadreY
        '
        Me.NumericCoefCadreY.AccessibleName = "Décalage vertical"
        Me.NumericCoefCadreY.Location = New System.Drawing.Point(101, 127)
        Me.NumericCoefCadreY.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericCoefCadreY.Maximum = New Decimal(New Integer() {200, 0, 0, 0})
        Me.NumericCoefCadreY.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericCoefCadreY.Name = "NumericCoefCadreY"
        Me.NumericCoefCadreY.Size = New System.Drawing.Size(84, 22)
        Me.NumericCoefCadreY.TabIndex = 8
        Me.NumericCoefCadreY.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'NumericCoefCadreX
        '
        Me.NumericCoefCadreX.AccessibleName = "Décalage horizontal à appliquer à tous les champs, en millimétres (positif ou né" & _
    "gatif)"
        Me.NumericCoefCadreX.Location = New System.Drawing.Point(101, 76)
        Me.NumericCoefCadreX.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericCoefCadreX.Maximum = New Decimal(New Integer() {250, 0, 0, 0})
        Me.NumericCoefCadreX.Minimum = New Decimal(New Integer() {50, 0, 0, 0})
        Me.NumericCoefCadreX.Name = "NumericCoefCadreX"
        Me.NumericCoefCadreX.Size = New System.Drawing.Size(84, 22)
        Me.NumericCoefCadreX.TabIndex = 6
        Me.NumericCoefCadreX.Value = New Decimal(New Integer() {100, 0, 0, 0})
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label5.ForeColor = System.Drawing.Color.Black
        Me.Label5.Location = New System.Drawing.Point(27, 76)
        Me.Label5.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(44, 17)
        Me.Label5.TabIndex = 15
        Me.Label5.Text = "Width"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(26, 127)
        Me.Label6.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(49, 17)
        Me.Label6.TabIndex = 16
        Me.Label6.Text = "Height"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label7.Location = New System.Drawing.Point(191, 76)
        Me.Label7.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(18, 15)
        Me.Label7.TabIndex = 17
        Me.Label7.Text = "%"
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label8.Location = New System.Drawing.Point(193, 127)
        Me.Label8.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(18, 15)
        Me.Label8.TabIndex = 18
        Me.Label8.Text = "%"
        '
        'ComboTaille
        '
        Me.ComboTaille.AccessibleDescription = "Taille du code barre"
        Me.ComboTaille.AccessibleName = "Taille du code barre"
        Me.ComboTaille.BackColor = System.Drawing.Color.White
        Me.ComboTaille.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboTaille.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ComboTaille.FormattingEnabled = True
        Me.ComboTaille.Items.AddRange(New Object() {"Extra small", "Small", "Medium", "Large", "Extra large"})
        Me.ComboTaille.Location = New System.Drawing.Point(34, 28)
        Me.ComboTaille.Margin = New System.Windows.Forms.Padding(4)
        Me.ComboTaille.Name = "ComboTaille"
        Me.ComboTaille.Size = New System.Drawing.Size(173, 24)
        Me.ComboTaille.TabIndex = 2
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(149, 23)
        Me.PictureBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(29, 32)
        Me.PictureBox1.TabIndex = 21
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "The frame around the barcode is automatically calculated according to the barcode" & _
        " to be printed (default value: 100%) but it is possible to modify its nominal si" & _
        "ze here")
        '
        'PictureBox2
        '
        Me.PictureBox2.AccessibleDescription = "The number of columns is automatically calculated based on page size and barcode " & _
    "size."
        Me.PictureBox2.AccessibleName = "The number of columns is automatically calculated based on page size and barcode " & _
    "size."
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(591, 46)
        Me.PictureBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(31, 23)
        Me.PictureBox2.TabIndex = 29
        Me.PictureBox2.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox2, "The number of columns is automatically calculated based on page size and barcode s" & _
        "ize.")
        '
        'Button4
        '
        Me.Button4.AccessibleDescription = "Help"
        Me.Button4.AccessibleName = "Help"
        Me.Button4.BackColor = System.Drawing.Color.Transparent
        Me.Button4.Cursor = System.Windows.Forms.Cursors.Default
        Me.Button4.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.Button4.ForeColor = System.Drawing.Color.Transparent
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(683, 607)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(49, 37)
        Me.Button4.TabIndex = 53
        Me.ToolTip1.SetToolTip(Me.Button4, "Help")
        Me.Button4.UseVisualStyleBackColor = False
        '
        'PictureBoxCouleurCommentaire
        '
        Me.PictureBoxCouleurCommentaire.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxCouleurCommentaire.Location = New System.Drawing.Point(116, 100)
        Me.PictureBoxCouleurCommentaire.Name = "PictureBoxCouleurCommentaire"
        Me.PictureBoxCouleurCommentaire.Size = New System.Drawing.Size(97, 23)
        Me.PictureBoxCouleurCommentaire.TabIndex = 81
        Me.PictureBoxCouleurCommentaire.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBoxCouleurCommentaire, "Sélectionner la couleur pour les code-barres")
        '
        'PictureBoxCouleurTitre
        '
        Me.PictureBoxCouleurTitre.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxCouleurTitre.Location = New System.Drawing.Point(116, 29)
        Me.PictureBoxCouleurTitre.Name = "PictureBoxCouleurTitre"
        Me.PictureBoxCouleurTitre.Size = New System.Drawing.Size(97, 23)
        Me.PictureBoxCouleurTitre.TabIndex = 79
        Me.PictureBoxCouleurTitre.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBoxCouleurTitre, "Sélectionner la couleur pour les code-barres")
        '
        'PictureBoxCouleurCodeBarre
        '
        Me.PictureBoxCouleurCodeBarre.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.PictureBoxCouleurCodeBarre.Location = New System.Drawing.Point(116, 63)
        Me.PictureBoxCouleurCodeBarre.Name = "PictureBoxCouleurCodeBarre"
        Me.PictureBoxCouleurCodeBarre.Size = New System.Drawing.Size(97, 23)
        Me.PictureBoxCouleurCodeBarre.TabIndex = 76
        Me.PictureBoxCouleurCodeBarre.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBoxCouleurCodeBarre, "Sélectionner la couleur pour les code-barres")
        '
        'Button2
        '
        Me.Button2.AccessibleDescription = "Restaure factory settings"
        Me.Button2.AccessibleName = "Restaure factory settings"
        Me.Button2.ForeColor = System.Drawing.Color.Black
        Me.Button2.Location = New System.Drawing.Point(264, 611)
        Me.Button2.Margin = New System.Windows.Forms.Padding(4)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(210, 28)
        Me.Button2.TabIndex = 51
        Me.Button2.Text = "Restore factory settings"
        Me.Button2.UseVisualStyleBackColor = True
        '
        'ListNbCodeBarres
        '
        Me.ListNbCodeBarres.AccessibleDescription = "Nombre de code-barres à imprimer"
        Me.ListNbCodeBarres.AccessibleName = "Nombre de code-barres à imprimer"
        Me.ListNbCodeBarres.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListNbCodeBarres.Location = New System.Drawing.Point(101, 28)
        Me.ListNbCodeBarres.Margin = New System.Windows.Forms.Padding(4)
        Me.ListNbCodeBarres.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.ListNbCodeBarres.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ListNbCodeBarres.Name = "ListNbCodeBarres"
        Me.ListNbCodeBarres.Size = New System.Drawing.Size(69, 21)
        Me.ListNbCodeBarres.TabIndex = 13
        Me.ListNbCodeBarres.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'ListHauteurPage
        '
        Me.ListHauteurPage.AccessibleDescription = "Page height"
        Me.ListHauteurPage.AccessibleName = "Page height"
        Me.ListHauteurPage.DecimalPlaces = 2
        Me.ListHauteurPage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListHauteurPage.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ListHauteurPage.Location = New System.Drawing.Point(22, 125)
        Me.ListHauteurPage.Margin = New System.Windows.Forms.Padding(4)
        Me.ListHauteurPage.Maximum = New Decimal(New Integer() {800, 0, 0, 0})
        Me.ListHauteurPage.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ListHauteurPage.Name = "ListHauteurPage"
        Me.ListHauteurPage.Size = New System.Drawing.Size(84, 21)
        Me.ListHauteurPage.TabIndex = 38
        Me.ListHauteurPage.Value = New Decimal(New Integer() {297, 0, 0, 65536})
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label9.ForeColor = System.Drawing.Color.Black
        Me.Label9.Location = New System.Drawing.Point(18, 101)
        Me.Label9.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(81, 17)
        Me.Label9.TabIndex = 25
        Me.Label9.Text = "Height (cm)"
        '
        'ListLargeurPage
        '
        Me.ListLargeurPage.AccessibleDescription = "page Width"
        Me.ListLargeurPage.AccessibleName = "page Width"
        Me.ListLargeurPage.DecimalPlaces = 2
        Me.ListLargeurPage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListLargeurPage.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.ListLargeurPage.Location = New System.Drawing.Point(22, 60)
        Me.ListLargeurPage.Margin = New System.Windows.Forms.Padding(4)
        Me.ListLargeurPage.Maximum = New Decimal(New Integer() {800, 0, 0, 0})
        Me.ListLargeurPage.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.ListLargeurPage.Name = "ListLargeurPage"
        Me.ListLargeurPage.Size = New System.Drawing.Size(84, 21)
        Me.ListLargeurPage.TabIndex = 36
        Me.ListLargeurPage.Value = New Decimal(New Integer() {21, 0, 0, 0})
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label10.ForeColor = System.Drawing.Color.Black
        Me.Label10.Location = New System.Drawing.Point(19, 37)
        Me.Label10.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(76, 17)
        Me.Label10.TabIndex = 27
        Me.Label10.Text = "Width (cm)"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.RBcm)
        Me.GroupBox1.Controls.Add(Me.RbInches)
        Me.GroupBox1.Controls.Add(Me.ListLargeurPage)
        Me.GroupBox1.Controls.Add(Me.Label10)
        Me.GroupBox1.Controls.Add(Me.ListHauteurPage)
        Me.GroupBox1.Controls.Add(Me.Label9)
        Me.GroupBox1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.GroupBox1.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox1.Location = New System.Drawing.Point(64, 192)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(250, 166)
        Me.GroupBox1.TabIndex = 36
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Paper size"
        '
        'RBcm
        '
        Me.RBcm.AutoSize = True
        Me.RBcm.ForeColor = System.Drawing.Color.Maroon
        Me.RBcm.Location = New System.Drawing.Point(135, 100)
        Me.RBcm.Name = "RBcm"
        Me.RBcm.Size = New System.Drawing.Size(97, 20)
        Me.RBcm.TabIndex = 40
        Me.RBcm.TabStop = True
        Me.RBcm.Text = "Centimeters"
        Me.RBcm.UseVisualStyleBackColor = True
        '
        'RbInches
        '
        Me.RbInches.AutoSize = True
        Me.RbInches.ForeColor = System.Drawing.Color.Maroon
        Me.RbInches.Location = New System.Drawing.Point(135, 74)
        Me.RbInches.Name = "RbInches"
        Me.RbInches.Size = New System.Drawing.Size(65, 20)
        Me.RbInches.TabIndex = 39
        Me.RbInches.TabStop = True
        Me.RbInches.Text = "Inches"
        Me.RbInches.UseVisualStyleBackColor = True
        '
        'CheckBoxLimiter
        '
        Me.CheckBoxLimiter.AccessibleDescription = "Limit to"
        Me.CheckBoxLimiter.AccessibleName = "Limit to"
        Me.CheckBoxLimiter.AutoSize = True
        Me.CheckBoxLimiter.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.CheckBoxLimiter.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxLimiter.Location = New System.Drawing.Point(374, 46)
        Me.CheckBoxLimiter.Margin = New System.Windows.Forms.Padding(4)
        Me.CheckBoxLimiter.Name = "CheckBoxLimiter"
        Me.CheckBoxLimiter.Size = New System.Drawing.Size(72, 21)
        Me.CheckBoxLimiter.TabIndex = 28
        Me.CheckBoxLimiter.Text = "Limit to"
        Me.CheckBoxLimiter.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.Location = New System.Drawing.Point(514, 47)
        Me.Label11.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(60, 17)
        Me.Label11.TabIndex = 31
        Me.Label11.Text = "columns"
        '
        'GroupBox8
        '
        Me.GroupBox8.Controls.Add(Me.PictureBoxPaysage)
        Me.GroupBox8.Controls.Add(Me.PictureBoxPortrait)
        Me.GroupBox8.Controls.Add(Me.RadioButtonPaysage)
        Me.GroupBox8.Controls.Add(Me.RadioButtonPortrait)
        Me.GroupBox8.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.GroupBox8.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox8.Location = New System.Drawing.Point(371, 86)
        Me.GroupBox8.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Name = "GroupBox8"
        Me.GroupBox8.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox8.Size = New System.Drawing.Size(251, 110)
        Me.GroupBox8.TabIndex = 30
        Me.GroupBox8.TabStop = False
        Me.GroupBox8.Text = "Orientation"
        '
        'PictureBoxPaysage
        '
        Me.PictureBoxPaysage.Image = CType(resources.GetObject("PictureBoxPaysage.Image"), System.Drawing.Image)
        Me.PictureBoxPaysage.Location = New System.Drawing.Point(163, 42)
        Me.PictureBoxPaysage.Name = "PictureBoxPaysage"
        Me.PictureBoxPaysage.Size = New System.Drawing.Size(44, 50)
        Me.PictureBoxPaysage.TabIndex = 60
        Me.PictureBoxPaysage.TabStop = False
        Me.PictureBoxPaysage.Visible = False
        '
        'PictureBoxPortrait
        '
        Me.PictureBoxPortrait.Image = CType(resources.GetObject("PictureBoxPortrait.Image"), System.Drawing.Image)
        Me.PictureBoxPortrait.Location = New System.Drawing.Point(162, 34)
        Me.PictureBoxPortrait.Name = "PictureBoxPortrait"
        Me.PictureBoxPortrait.Size = New System.Drawing.Size(44, 50)
        Me.PictureBoxPortrait.TabIndex = 59
        Me.PictureBoxPortrait.TabStop = False
        Me.PictureBoxPortrait.Visible = False
        '
        'RadioButtonPaysage
        '
        Me.RadioButtonPaysage.AccessibleDescription = "landscape orientation"
        Me.RadioButtonPaysage.AccessibleName = "landscape orientation"
        Me.RadioButtonPaysage.AutoSize = True
        Me.RadioButtonPaysage.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonPaysage.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonPaysage.Location = New System.Drawing.Point(36, 64)
        Me.RadioButtonPaysage.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButtonPaysage.Name = "RadioButtonPaysage"
        Me.RadioButtonPaysage.Size = New System.Drawing.Size(94, 20)
        Me.RadioButtonPaysage.TabIndex = 31
        Me.RadioButtonPaysage.TabStop = True
        Me.RadioButtonPaysage.Text = "Landscape"
        Me.RadioButtonPaysage.UseVisualStyleBackColor = True
        '
        'RadioButtonPortrait
        '
        Me.RadioButtonPortrait.AccessibleDescription = "Portrait Orientation"
        Me.RadioButtonPortrait.AccessibleName = "Portrait Orientation"
        Me.RadioButtonPortrait.AutoSize = True
        Me.RadioButtonPortrait.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonPortrait.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonPortrait.Location = New System.Drawing.Point(36, 27)
        Me.RadioButtonPortrait.Margin = New System.Windows.Forms.Padding(4)
        Me.RadioButtonPortrait.Name = "RadioButtonPortrait"
        Me.RadioButtonPortrait.Size = New System.Drawing.Size(68, 20)
        Me.RadioButtonPortrait.TabIndex = 30
        Me.RadioButtonPortrait.TabStop = True
        Me.RadioButtonPortrait.Text = "Portrait"
        Me.RadioButtonPortrait.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.Add(Me.PictureBox1)
        Me.GroupBox2.Controls.Add(Me.NumericCoefCadreX)
        Me.GroupBox2.Controls.Add(Me.NumericCoefCadreY)
        Me.GroupBox2.Controls.Add(Me.Label5)
        Me.GroupBox2.Controls.Add(Me.Label6)
        Me.GroupBox2.Controls.Add(Me.Label7)
        Me.GroupBox2.Controls.Add(Me.Label8)
        Me.GroupBox2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.GroupBox2.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox2.Location = New System.Drawing.Point(44, 310)
        Me.GroupBox2.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox2.Size = New System.Drawing.Size(285, 173)
        Me.GroupBox2.TabIndex = 4
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Frame size"
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.Add(Me.ComboTaille)
        Me.GroupBox3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.GroupBox3.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox3.Location = New System.Drawing.Point(44, 24)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(285, 70)
        Me.GroupBox3.TabIndex = 2
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Barcode size"
        '
        'GroupBox4
        '
        Me.GroupBox4.Controls.Add(Me.ListNbCodeBarres)
        Me.GroupBox4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.GroupBox4.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox4.Location = New System.Drawing.Point(373, 24)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(276, 70)
        Me.GroupBox4.TabIndex = 13
        Me.GroupBox4.TabStop = False
        Me.GroupBox4.Text = "Number of barcodes to print"
        '
        'cboPrinter
        '
        Me.cboPrinter.AccessibleDescription = "Printer Name"
        Me.cboPrinter.AccessibleName = "Printer Name"
        Me.cboPrinter.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cboPrinter.FormattingEnabled = True
        Me.cboPrinter.Location = New System.Drawing.Point(62, 60)
        Me.cboPrinter.Name = "cboPrinter"
        Me.cboPrinter.Size = New System.Drawing.Size(252, 24)
        Me.cboPrinter.TabIndex = 24
        '
        'ComboPrintResolution
        '
        Me.ComboPrintResolution.AccessibleDescription = "Print Quallity"
        Me.ComboPrintResolution.AccessibleName = "Print Quallity"
        Me.ComboPrintResolution.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboPrintResolution.FormattingEnabled = True
        Me.ComboPrintResolution.Items.AddRange(New Object() {"Best", "Normal", "Draft"})
        Me.ComboPrintResolution.Location = New System.Drawing.Point(64, 126)
        Me.ComboPrintResolution.Name = "ComboPrintResolution"
        Me.ComboPrintResolution.Size = New System.Drawing.Size(250, 24)
        Me.ComboPrintResolution.TabIndex = 26
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Location = New System.Drawing.Point(61, 107)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(78, 16)
        Me.Label68.TabIndex = 73
        Me.Label68.Text = "Print Quality"
        '
        'Label31
        '
        Me.Label31.AutoSize = True
        Me.Label31.Location = New System.Drawing.Point(61, 41)
        Me.Label31.Name = "Label31"
        Me.Label31.Size = New System.Drawing.Size(83, 16)
        Me.Label31.TabIndex = 72
        Me.Label31.Text = "Printer name"
        '
        'GroupBox6
        '
        Me.GroupBox6.Controls.Add(Me.NumericEspaceVertical)
        Me.GroupBox6.Controls.Add(Me.Label12)
        Me.GroupBox6.Controls.Add(Me.Label4)
        Me.GroupBox6.Controls.Add(Me.TrackBarEspaceVertical)
        Me.GroupBox6.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.GroupBox6.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox6.Location = New System.Drawing.Point(373, 119)
        Me.GroupBox6.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Name = "GroupBox6"
        Me.GroupBox6.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox6.Size = New System.Drawing.Size(276, 116)
        Me.GroupBox6.TabIndex = 14
        Me.GroupBox6.TabStop = False
        Me.GroupBox6.Text = "Vertical spacing between two frames"
        '
        'NumericEspaceVertical
        '
        Me.NumericEspaceVertical.AccessibleDescription = "Espace vertical entre 2 cadres"
        Me.NumericEspaceVertical.AccessibleName = "Espace vertical entre 2 cadres"
        Me.NumericEspaceVertical.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericEspaceVertical.Location = New System.Drawing.Point(101, 74)
        Me.NumericEspaceVertical.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericEspaceVertical.Maximum = New Decimal(New Integer() {120, 0, 0, 0})
        Me.NumericEspaceVertical.Name = "NumericEspaceVertical"
        Me.NumericEspaceVertical.Size = New System.Drawing.Size(47, 21)
        Me.NumericEspaceVertical.TabIndex = 15
        Me.NumericEspaceVertical.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.Location = New System.Drawing.Point(189, 73)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(33, 16)
        Me.Label12.TabIndex = 75
        Me.Label12.Text = "Max"
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label4.ForeColor = System.Drawing.Color.Black
        Me.Label4.Location = New System.Drawing.Point(26, 73)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(29, 16)
        Me.Label4.TabIndex = 74
        Me.Label4.Text = "Min"
        '
        'TrackBarEspaceVertical
        '
        Me.TrackBarEspaceVertical.BackColor = System.Drawing.Color.White
        Me.TrackBarEspaceVertical.LargeChange = 25
        Me.TrackBarEspaceVertical.Location = New System.Drawing.Point(29, 44)
        Me.TrackBarEspaceVertical.Name = "TrackBarEspaceVertical"
        Me.TrackBarEspaceVertical.Size = New System.Drawing.Size(181, 45)
        Me.TrackBarEspaceVertical.TabIndex = 14
        Me.TrackBarEspaceVertical.Value = 25
        '
        'GroupBox7
        '
        Me.GroupBox7.Controls.Add(Me.NumericEspaceTitre)
        Me.GroupBox7.Controls.Add(Me.Label13)
        Me.GroupBox7.Controls.Add(Me.Label14)
        Me.GroupBox7.Controls.Add(Me.TrackBarEspaceTitre)
        Me.GroupBox7.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.GroupBox7.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox7.Location = New System.Drawing.Point(373, 262)
        Me.GroupBox7.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Name = "GroupBox7"
        Me.GroupBox7.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox7.Size = New System.Drawing.Size(276, 116)
        Me.GroupBox7.TabIndex = 16
        Me.GroupBox7.TabStop = False
        Me.GroupBox7.Text = "Title position"
        '
        'NumericEspaceTitre
        '
        Me.NumericEspaceTitre.AccessibleDescription = "Position du titre"
        Me.NumericEspaceTitre.AccessibleName = "Position du titre"
        Me.NumericEspaceTitre.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericEspaceTitre.Location = New System.Drawing.Point(101, 75)
        Me.NumericEspaceTitre.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericEspaceTitre.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NumericEspaceTitre.Minimum = New Decimal(New Integer() {8, 0, 0, 0})
        Me.NumericEspaceTitre.Name = "NumericEspaceTitre"
        Me.NumericEspaceTitre.Size = New System.Drawing.Size(47, 21)
        Me.NumericEspaceTitre.TabIndex = 17
        Me.NumericEspaceTitre.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label13.ForeColor = System.Drawing.Color.Black
        Me.Label13.Location = New System.Drawing.Point(183, 73)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(45, 16)
        Me.Label13.TabIndex = 75
        Me.Label13.Text = "higher"
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.Location = New System.Drawing.Point(7, 73)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(40, 16)
        Me.Label14.TabIndex = 74
        Me.Label14.Text = "lower"
        '
        'TrackBarEspaceTitre
        '
        Me.TrackBarEspaceTitre.BackColor = System.Drawing.Color.White
        Me.TrackBarEspaceTitre.LargeChange = 1
        Me.TrackBarEspaceTitre.Location = New System.Drawing.Point(29, 44)
        Me.TrackBarEspaceTitre.Name = "TrackBarEspaceTitre"
        Me.TrackBarEspaceTitre.Size = New System.Drawing.Size(181, 45)
        Me.TrackBarEspaceTitre.TabIndex = 16
        Me.TrackBarEspaceTitre.Value = 10
        '
        'GroupBox9
        '
        Me.GroupBox9.Controls.Add(Me.NumericComment)
        Me.GroupBox9.Controls.Add(Me.Label16)
        Me.GroupBox9.Controls.Add(Me.Label15)
        Me.GroupBox9.Controls.Add(Me.TrackBarComment)
        Me.GroupBox9.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.GroupBox9.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox9.Location = New System.Drawing.Point(373, 402)
        Me.GroupBox9.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Name = "GroupBox9"
        Me.GroupBox9.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox9.Size = New System.Drawing.Size(276, 125)
        Me.GroupBox9.TabIndex = 18
        Me.GroupBox9.TabStop = False
        Me.GroupBox9.Text = "Comment position"
        '
        'NumericComment
        '
        Me.NumericComment.AccessibleDescription = "Position du commentaire"
        Me.NumericComment.AccessibleName = "Position du commentaire"
        Me.NumericComment.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericComment.Location = New System.Drawing.Point(101, 73)
        Me.NumericComment.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericComment.Maximum = New Decimal(New Integer() {45, 0, 0, 0})
        Me.NumericComment.Name = "NumericComment"
        Me.NumericComment.Size = New System.Drawing.Size(47, 21)
        Me.NumericComment.TabIndex = 19
        Me.NumericComment.Value = New Decimal(New Integer() {32, 0, 0, 0})
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(7, 73)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(40, 16)
        Me.Label16.TabIndex = 74
        Me.Label16.Text = "lower"
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.Location = New System.Drawing.Point(184, 73)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(45, 16)
        Me.Label15.TabIndex = 75
        Me.Label15.Text = "higher"
        '
        'TrackBarComment
        '
        Me.TrackBarComment.BackColor = System.Drawing.Color.White
        Me.TrackBarComment.LargeChange = 1
        Me.TrackBarComment.Location = New System.Drawing.Point(30, 40)
        Me.TrackBarComment.Name = "TrackBarComment"
        Me.TrackBarComment.Size = New System.Drawing.Size(181, 45)
        Me.TrackBarComment.TabIndex = 18
        Me.TrackBarComment.Value = 32
        '
        'ButtonPoliceTitre
        '
        Me.ButtonPoliceTitre.AccessibleDescription = "Title Font"
        Me.ButtonPoliceTitre.AccessibleName = "Title Font"
        Me.ButtonPoliceTitre.Location = New System.Drawing.Point(24, 30)
        Me.ButtonPoliceTitre.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonPoliceTitre.Name = "ButtonPoliceTitre"
        Me.ButtonPoliceTitre.Size = New System.Drawing.Size(211, 28)
        Me.ButtonPoliceTitre.TabIndex = 27
        Me.ButtonPoliceTitre.Text = "&Title Font"
        Me.ButtonPoliceTitre.UseVisualStyleBackColor = True
        '
        'TextBoxPoliceTitre
        '
        Me.TextBoxPoliceTitre.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TextBoxPoliceTitre.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPoliceTitre.Location = New System.Drawing.Point(61, 81)
        Me.TextBoxPoliceTitre.Name = "TextBoxPoliceTitre"
        Me.TextBoxPoliceTitre.Size = New System.Drawing.Size(171, 25)
        Me.TextBoxPoliceTitre.TabIndex = 81
        Me.TextBoxPoliceTitre.TabStop = False
        Me.TextBoxPoliceTitre.Text = "Title"
        Me.TextBoxPoliceTitre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TextBoxPoliceCommentaire
        '
        Me.TextBoxPoliceCommentaire.AccessibleRole = System.Windows.Forms.AccessibleRole.None
        Me.TextBoxPoliceCommentaire.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPoliceCommentaire.Location = New System.Drawing.Point(65, 81)
        Me.TextBoxPoliceCommentaire.Name = "TextBoxPoliceCommentaire"
        Me.TextBoxPoliceCommentaire.Size = New System.Drawing.Size(171, 25)
        Me.TextBoxPoliceCommentaire.TabIndex = 83
        Me.TextBoxPoliceCommentaire.TabStop = False
        Me.TextBoxPoliceCommentaire.Text = "Comment"
        Me.TextBoxPoliceCommentaire.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'ButtonPoliceCommentaire
        '
        Me.ButtonPoliceCommentaire.AccessibleDescription = "Comment Font"
        Me.ButtonPoliceCommentaire.AccessibleName = "Comment Font"
        Me.ButtonPoliceCommentaire.Location = New System.Drawing.Point(25, 30)
        Me.ButtonPoliceCommentaire.Margin = New System.Windows.Forms.Padding(4)
        Me.ButtonPoliceCommentaire.Name = "ButtonPoliceCommentaire"
        Me.ButtonPoliceCommentaire.Size = New System.Drawing.Size(211, 28)
        Me.ButtonPoliceCommentaire.TabIndex = 40
        Me.ButtonPoliceCommentaire.Text = "&Comment Font"
        Me.ButtonPoliceCommentaire.UseVisualStyleBackColor = True
        '
        'Button3
        '
        Me.Button3.AccessibleDescription = "Preview"
        Me.Button3.AccessibleName = "Preview"
        Me.Button3.ForeColor = System.Drawing.Color.Black
        Me.Button3.Location = New System.Drawing.Point(16, 611)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(210, 29)
        Me.Button3.TabIndex = 50
        Me.Button3.Text = "Preview"
        Me.Button3.UseVisualStyleBackColor = True
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabReglages)
        Me.TabControl1.Controls.Add(Me.TabImpression)
        Me.TabControl1.Controls.Add(Me.TabPlanches)
        Me.TabControl1.Location = New System.Drawing.Point(12, 31)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(714, 573)
        Me.TabControl1.TabIndex = 1
        '
        'TabReglages
        '
        Me.TabReglages.AccessibleDescription = "Settings"
        Me.TabReglages.AccessibleName = "Settings"
        Me.TabReglages.Controls.Add(Me.GroupBox12)
        Me.TabReglages.Controls.Add(Me.GroupBox4)
        Me.TabReglages.Controls.Add(Me.GroupBox3)
        Me.TabReglages.Controls.Add(Me.GroupBox7)
        Me.TabReglages.Controls.Add(Me.GroupBox9)
        Me.TabReglages.Controls.Add(Me.CheckBoxCadre)
        Me.TabReglages.Controls.Add(Me.GroupBox2)
        Me.TabReglages.Controls.Add(Me.GroupBox6)
        Me.TabReglages.Location = New System.Drawing.Point(4, 25)
        Me.TabReglages.Name = "TabReglages"
        Me.TabReglages.Padding = New System.Windows.Forms.Padding(3)
        Me.TabReglages.Size = New System.Drawing.Size(706, 544)
        Me.TabReglages.TabIndex = 0
        Me.TabReglages.Text = "Settings"
        Me.TabReglages.UseVisualStyleBackColor = True
        '
        'GroupBox12
        '
        Me.GroupBox12.Controls.Add(Me.NumericDecalHorizontal)
        Me.GroupBox12.Controls.Add(Me.NumericDecalVertical)
        Me.GroupBox12.Controls.Add(Me.Label21)
        Me.GroupBox12.Controls.Add(Me.Label22)
        Me.GroupBox12.Controls.Add(Me.TrackBarDecalHorizontal)
        Me.GroupBox12.Controls.Add(Me.Label19)
        Me.GroupBox12.Controls.Add(Me.Label20)
        Me.GroupBox12.Controls.Add(Me.TrackBarDecalVertical)
        Me.GroupBox12.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.GroupBox12.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox12.Location = New System.Drawing.Point(44, 119)
        Me.GroupBox12.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox12.Name = "GroupBox12"
        Me.GroupBox12.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox12.Size = New System.Drawing.Size(285, 169)
        Me.GroupBox12.TabIndex = 9
        Me.GroupBox12.TabStop = False
        Me.GroupBox12.Text = "Centering on the page"
        '
        'NumericDecalHorizontal
        '
        Me.NumericDecalHorizontal.AccessibleDescription = "Centrage horizontal"
        Me.NumericDecalHorizontal.AccessibleName = "Centrage horizontal"
        Me.NumericDecalHorizontal.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericDecalHorizontal.Location = New System.Drawing.Point(118, 132)
        Me.NumericDecalHorizontal.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericDecalHorizontal.Maximum = New Decimal(New Integer() {40, 0, 0, 0})
        Me.NumericDecalHorizontal.Minimum = New Decimal(New Integer() {40, 0, 0, -2147483648})
        Me.NumericDecalHorizontal.Name = "NumericDecalHorizontal"
        Me.NumericDecalHorizontal.Size = New System.Drawing.Size(47, 21)
        Me.NumericDecalHorizontal.TabIndex = 12
        '
        'NumericDecalVertical
        '
        Me.NumericDecalVertical.AccessibleDescription = "Centrage vertical"
        Me.NumericDecalVertical.AccessibleName = "Centrage vertical"
        Me.NumericDecalVertical.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericDecalVertical.Location = New System.Drawing.Point(118, 62)
        Me.NumericDecalVertical.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericDecalVertical.Maximum = New Decimal(New Integer() {35, 0, 0, 0})
        Me.NumericDecalVertical.Minimum = New Decimal(New Integer() {35, 0, 0, -2147483648})
        Me.NumericDecalVertical.Name = "NumericDecalVertical"
        Me.NumericDecalVertical.Size = New System.Drawing.Size(47, 21)
        Me.NumericDecalVertical.TabIndex = 10
        Me.NumericDecalVertical.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'Label21
        '
        Me.Label21.AutoSize = True
        Me.Label21.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label21.ForeColor = System.Drawing.Color.Black
        Me.Label21.Location = New System.Drawing.Point(196, 131)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(62, 16)
        Me.Label21.TabIndex = 78
        Me.Label21.Text = "rightmost"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label22.ForeColor = System.Drawing.Color.Black
        Me.Label22.Location = New System.Drawing.Point(13, 131)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(54, 16)
        Me.Label22.TabIndex = 77
        Me.Label22.Text = "leftmost"
        '
        'TrackBarDecalHorizontal
        '
        Me.TrackBarDecalHorizontal.BackColor = System.Drawing.Color.White
        Me.TrackBarDecalHorizontal.LargeChange = 1
        Me.TrackBarDecalHorizontal.Location = New System.Drawing.Point(42, 102)
        Me.TrackBarDecalHorizontal.Name = "TrackBarDecalHorizontal"
        Me.TrackBarDecalHorizontal.Size = New System.Drawing.Size(181, 45)
        Me.TrackBarDecalHorizontal.TabIndex = 11
        '
        'Label19
        '
        Me.Label19.AutoSize = True
        Me.Label19.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label19.ForeColor = System.Drawing.Color.Black
        Me.Label19.Location = New System.Drawing.Point(202, 61)
        Me.Label19.Name = "Label19"
        Me.Label19.Size = New System.Drawing.Size(45, 16)
        Me.Label19.TabIndex = 75
        Me.Label19.Text = "higher"
        '
        'Label20
        '
        Me.Label20.AutoSize = True
        Me.Label20.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label20.ForeColor = System.Drawing.Color.Black
        Me.Label20.Location = New System.Drawing.Point(24, 61)
        Me.Label20.Name = "Label20"
        Me.Label20.Size = New System.Drawing.Size(40, 16)
        Me.Label20.TabIndex = 74
        Me.Label20.Text = "lower"
        '
        'TrackBarDecalVertical
        '
        Me.TrackBarDecalVertical.BackColor = System.Drawing.Color.White
        Me.TrackBarDecalVertical.LargeChange = 1
        Me.TrackBarDecalVertical.Location = New System.Drawing.Point(42, 32)
        Me.TrackBarDecalVertical.Name = "TrackBarDecalVertical"
        Me.TrackBarDecalVertical.Size = New System.Drawing.Size(181, 45)
        Me.TrackBarDecalVertical.TabIndex = 9
        '
        'TabImpression
        '
        Me.TabImpression.AccessibleDescription = "Printing"
        Me.TabImpression.AccessibleName = "Printing"
        Me.TabImpression.Controls.Add(Me.GroupBox5)
        Me.TabImpression.Controls.Add(Me.ComboPrintResolution)
        Me.TabImpression.Controls.Add(Me.GroupBox10)
        Me.TabImpression.Controls.Add(Me.cboPrinter)
        Me.TabImpression.Controls.Add(Me.Label31)
        Me.TabImpression.Controls.Add(Me.GroupBox11)
        Me.TabImpression.Controls.Add(Me.Label68)
        Me.TabImpression.Controls.Add(Me.GroupBox8)
        Me.TabImpression.Controls.Add(Me.ListNbColonnes)
        Me.TabImpression.Controls.Add(Me.GroupBox1)
        Me.TabImpression.Controls.Add(Me.CheckBoxLimiter)
        Me.TabImpression.Controls.Add(Me.PictureBox2)
        Me.TabImpression.Controls.Add(Me.Label11)
        Me.TabImpression.ForeColor = System.Drawing.Color.Blue
        Me.TabImpression.Location = New System.Drawing.Point(4, 25)
        Me.TabImpression.Name = "TabImpression"
        Me.TabImpression.Padding = New System.Windows.Forms.Padding(3)
        Me.TabImpression.Size = New System.Drawing.Size(706, 544)
        Me.TabImpression.TabIndex = 1
        Me.TabImpression.Text = "Printing"
        Me.TabImpression.UseVisualStyleBackColor = True
        '
        'GroupBox5
        '
        Me.GroupBox5.Controls.Add(Me.PictureBoxCouleurCommentaire)
        Me.GroupBox5.Controls.Add(Me.Label3)
        Me.GroupBox5.Controls.Add(Me.PictureBoxCouleurTitre)
        Me.GroupBox5.Controls.Add(Me.Label2)
        Me.GroupBox5.Controls.Add(Me.Label1)
        Me.GroupBox5.Controls.Add(Me.PictureBoxCouleurCodeBarre)
        Me.GroupBox5.Cursor = System.Windows.Forms.Cursors.Hand
        Me.GroupBox5.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!)
        Me.GroupBox5.ForeColor = System.Drawing.Color.Blue
        Me.GroupBox5.Location = New System.Drawing.Point(370, 214)
        Me.GroupBox5.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Name = "GroupBox5"
        Me.GroupBox5.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox5.Size = New System.Drawing.Size(252, 144)
        Me.GroupBox5.TabIndex = 77
        Me.GroupBox5.TabStop = False
        Me.GroupBox5.Text = "Colors"
        '
        'Label3
        '
        Me.Label3.AccessibleDescription = "Comment"
        Me.Label3.AccessibleName = "Comment"
        Me.Label3.AutoSize = True
        Me.Label3.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label3.ForeColor = System.Drawing.Color.Black
        Me.Label3.Location = New System.Drawing.Point(11, 102)
        Me.Label3.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(67, 17)
        Me.Label3.TabIndex = 80
        Me.Label3.Text = "Comment"
        '
        'Label2
        '
        Me.Label2.AccessibleDescription = "Title"
        Me.Label2.AccessibleName = "Title"
        Me.Label2.AutoSize = True
        Me.Label2.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label2.ForeColor = System.Drawing.Color.Black
        Me.Label2.Location = New System.Drawing.Point(11, 33)
        Me.Label2.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(35, 17)
        Me.Label2.TabIndex = 78
        Me.Label2.Text = "Title"
        '
        'Label1
        '
        Me.Label1.AccessibleDescription = "Barcode"
        Me.Label1.AccessibleName = "Barcode"
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label1.ForeColor = System.Drawing.Color.Black
        Me.Label1.Location = New System.Drawing.Point(11, 67)
        Me.Label1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(61, 17)
        Me.Label1.TabIndex = 77
        Me.Label1.Text = "Barcode"
        '
        'GroupBox10
        '
        Me.GroupBox10.Controls.Add(Me.TextBoxPoliceCommentaire)
        Me.GroupBox10.Controls.Add(Me.Label18)
        Me.GroupBox10.Controls.Add(Me.ButtonPoliceCommentaire)
        Me.GroupBox10.Location = New System.Drawing.Point(370, 378)
        Me.GroupBox10.Name = "GroupBox10"
        Me.GroupBox10.Size = New System.Drawing.Size(252, 125)
        Me.GroupBox10.TabIndex = 38
        Me.GroupBox10.TabStop = False
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.Location = New System.Drawing.Point(11, 87)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(45, 13)
        Me.Label18.TabIndex = 85
        Me.Label18.Text = "Preview"
        '
        'GroupBox11
        '
        Me.GroupBox11.Controls.Add(Me.TextBoxPoliceTitre)
        Me.GroupBox11.Controls.Add(Me.ButtonPoliceTitre)
        Me.GroupBox11.Controls.Add(Me.Label17)
        Me.GroupBox11.Location = New System.Drawing.Point(62, 378)
        Me.GroupBox11.Name = "GroupBox11"
        Me.GroupBox11.Size = New System.Drawing.Size(252, 125)
        Me.GroupBox11.TabIndex = 27
        Me.GroupBox11.TabStop = False
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Microsoft Sans Serif", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.Location = New System.Drawing.Point(8, 87)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(45, 13)
        Me.Label17.TabIndex = 84
        Me.Label17.Text = "Preview"
        '
        'TabPlanches
        '
        Me.TabPlanches.AccessibleDescription = "Sheets"
        Me.TabPlanches.AccessibleName = "Sheets"
        Me.TabPlanches.Controls.Add(Me.GroupBox_Rol)
        Me.TabPlanches.Controls.Add(Me.GroupBoxA4)
        Me.TabPlanches.Controls.Add(Me.GroupBoxUS_Letter)
        Me.TabPlanches.Controls.Add(Me.GroupBoxA5)
        Me.TabPlanches.Controls.Add(Me.GroupBoxEntete)
        Me.TabPlanches.Controls.Add(Me.Button5)
        Me.TabPlanches.Controls.Add(Me.Label24)
        Me.TabPlanches.Controls.Add(Me.Label23)
        Me.TabPlanches.Controls.Add(Me.ButtonAppliquerReglages)
        Me.TabPlanches.Location = New System.Drawing.Point(4, 25)
        Me.TabPlanches.Name = "TabPlanches"
        Me.TabPlanches.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPlanches.Size = New System.Drawing.Size(706, 544)
        Me.TabPlanches.TabIndex = 2
        Me.TabPlanches.Text = "Label Sheets"
        Me.TabPlanches.UseVisualStyleBackColor = True
        '
        'GroupBox_Rol
        '
        Me.GroupBox_Rol.Controls.Add(Me.Label28)
        Me.GroupBox_Rol.Controls.Add(Me.Label27)
        Me.GroupBox_Rol.Controls.Add(Me.NbEtiquettesRouleau)
        Me.GroupBox_Rol.Controls.Add(Me.NumericLargeurEtiquette)
        Me.GroupBox_Rol.Controls.Add(Me.Label25)
        Me.GroupBox_Rol.Controls.Add(Me.NumericHauteurEtiquette)
        Me.GroupBox_Rol.Controls.Add(Me.Label26)
        Me.GroupBox_Rol.Location = New System.Drawing.Point(333, 133)
        Me.GroupBox_Rol.Name = "GroupBox_Rol"
        Me.GroupBox_Rol.Size = New System.Drawing.Size(349, 243)
        Me.GroupBox_Rol.TabIndex = 22
        Me.GroupBox_Rol.TabStop = False
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(281, 43)
        Me.Label28.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(72, 17)
        Me.Label28.TabIndex = 45
        Me.Label28.Text = "Label size"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(139, 177)
        Me.Label27.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(115, 17)
        Me.Label27.TabIndex = 44
        Me.Label27.Text = "Number of labels"
        '
        'NbEtiquettesRouleau
        '
        Me.NbEtiquettesRouleau.AccessibleDescription = "Nombre de code-barres à imprimer"
        Me.NbEtiquettesRouleau.AccessibleName = "Nombre de code-barres à imprimer"
        Me.NbEtiquettesRouleau.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NbEtiquettesRouleau.Location = New System.Drawing.Point(284, 175)
        Me.NbEtiquettesRouleau.Margin = New System.Windows.Forms.Padding(4)
        Me.NbEtiquettesRouleau.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.NbEtiquettesRouleau.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.NbEtiquettesRouleau.Name = "NbEtiquettesRouleau"
        Me.NbEtiquettesRouleau.Size = New System.Drawing.Size(84, 21)
        Me.NbEtiquettesRouleau.TabIndex = 43
        Me.NbEtiquettesRouleau.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'NumericLargeurEtiquette
        '
        Me.NumericLargeurEtiquette.AccessibleDescription = "label Width"
        Me.NumericLargeurEtiquette.AccessibleName = "label Width"
        Me.NumericLargeurEtiquette.DecimalPlaces = 2
        Me.NumericLargeurEtiquette.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericLargeurEtiquette.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericLargeurEtiquette.Location = New System.Drawing.Point(284, 80)
        Me.NumericLargeurEtiquette.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericLargeurEtiquette.Maximum = New Decimal(New Integer() {800, 0, 0, 0})
        Me.NumericLargeurEtiquette.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NumericLargeurEtiquette.Name = "NumericLargeurEtiquette"
        Me.NumericLargeurEtiquette.Size = New System.Drawing.Size(84, 21)
        Me.NumericLargeurEtiquette.TabIndex = 41
        Me.NumericLargeurEtiquette.Value = New Decimal(New Integer() {75, 0, 0, 65536})
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(177, 82)
        Me.Label25.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(76, 17)
        Me.Label25.TabIndex = 40
        Me.Label25.Text = "Width (cm)"
        '
        'NumericHauteurEtiquette
        '
        Me.NumericHauteurEtiquette.AccessibleDescription = "label  height"
        Me.NumericHauteurEtiquette.AccessibleName = "label height"
        Me.NumericHauteurEtiquette.DecimalPlaces = 2
        Me.NumericHauteurEtiquette.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericHauteurEtiquette.Increment = New Decimal(New Integer() {1, 0, 0, 131072})
        Me.NumericHauteurEtiquette.Location = New System.Drawing.Point(284, 109)
        Me.NumericHauteurEtiquette.Margin = New System.Windows.Forms.Padding(4)
        Me.NumericHauteurEtiquette.Maximum = New Decimal(New Integer() {800, 0, 0, 0})
        Me.NumericHauteurEtiquette.Minimum = New Decimal(New Integer() {5, 0, 0, 65536})
        Me.NumericHauteurEtiquette.Name = "NumericHauteurEtiquette"
        Me.NumericHauteurEtiquette.Size = New System.Drawing.Size(84, 21)
        Me.NumericHauteurEtiquette.TabIndex = 42
        Me.NumericHauteurEtiquette.Value = New Decimal(New Integer() {3, 0, 0, 0})
        '
        'Label26
        '
        Me.Label26.AutoSize = True
        Me.Label26.Font = New System.Drawing.Font("Microsoft Sans Serif", 10.0!)
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.Location = New System.Drawing.Point(173, 109)
        Me.Label26.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(81, 17)
        Me.Label26.TabIndex = 39
        Me.Label26.Text = "Height (cm)"
        '
        'GroupBoxA4
        '
        Me.GroupBoxA4.Controls.Add(Me.RdButton_2x6_A4)
        Me.GroupBoxA4.Controls.Add(Me.RdButton_3x7_A4)
        Me.GroupBoxA4.Controls.Add(Me.RdButton_3x8_A4)
        Me.GroupBoxA4.Controls.Add(Me.RdButton_4x9_A4)
        Me.GroupBoxA4.Controls.Add(Me.RdButton_2x7_A4)
        Me.GroupBoxA4.Controls.Add(Me.RdButton_5x13_A4)
        Me.GroupBoxA4.Controls.Add(Me.RdButton_3x9_A4)
        Me.GroupBoxA4.Location = New System.Drawing.Point(287, 133)
        Me.GroupBoxA4.Name = "GroupBoxA4"
        Me.GroupBoxA4.Size = New System.Drawing.Size(149, 243)
        Me.GroupBoxA4.TabIndex = 19
        Me.GroupBoxA4.TabStop = False
        '
        'RdButton_2x6_A4
        '
        Me.RdButton_2x6_A4.AutoSize = True
        Me.RdButton_2x6_A4.ForeColor = System.Drawing.Color.Black
        Me.RdButton_2x6_A4.Location = New System.Drawing.Point(65, 18)
        Me.RdButton_2x6_A4.Name = "RdButton_2x6_A4"
        Me.RdButton_2x6_A4.Size = New System.Drawing.Size(213, 20)
        Me.RdButton_2x6_A4.TabIndex = 7
        Me.RdButton_2x6_A4.Text = "12 labels (2 colums x 6 rows) A4"
        Me.RdButton_2x6_A4.UseVisualStyleBackColor = True
        '
        'RdButton_3x7_A4
        '
        Me.RdButton_3x7_A4.AutoSize = True
        Me.RdButton_3x7_A4.ForeColor = System.Drawing.Color.Black
        Me.RdButton_3x7_A4.Location = New System.Drawing.Point(65, 85)
        Me.RdButton_3x7_A4.Name = "RdButton_3x7_A4"
        Me.RdButton_3x7_A4.Size = New System.Drawing.Size(220, 20)
        Me.RdButton_3x7_A4.TabIndex = 9
        Me.RdButton_3x7_A4.Text = "21 labels (3 columns x 7 rows) A4"
        Me.RdButton_3x7_A4.UseVisualStyleBackColor = True
        '
        'RdButton_3x8_A4
        '
        Me.RdButton_3x8_A4.AutoSize = True
        Me.RdButton_3x8_A4.ForeColor = System.Drawing.Color.Black
        Me.RdButton_3x8_A4.Location = New System.Drawing.Point(65, 113)
        Me.RdButton_3x8_A4.Name = "RdButton_3x8_A4"
        Me.RdButton_3x8_A4.Size = New System.Drawing.Size(220, 20)
        Me.RdButton_3x8_A4.TabIndex = 10
        Me.RdButton_3x8_A4.Text = "24 labels (3 columns x 8 rows) A4"
        Me.RdButton_3x8_A4.UseVisualStyleBackColor = True
        '
        'RdButton_4x9_A4
        '
        Me.RdButton_4x9_A4.AutoSize = True
        Me.RdButton_4x9_A4.ForeColor = System.Drawing.Color.Black
        Me.RdButton_4x9_A4.Location = New System.Drawing.Point(65, 182)
        Me.RdButton_4x9_A4.Name = "RdButton_4x9_A4"
        Me.RdButton_4x9_A4.Size = New System.Drawing.Size(220, 20)
        Me.RdButton_4x9_A4.TabIndex = 12
        Me.RdButton_4x9_A4.Text = "36 labels (4 columns x 9 rows) A4"
        Me.RdButton_4x9_A4.UseVisualStyleBackColor = True
        '
        'RdButton_2x7_A4
        '
        Me.RdButton_2x7_A4.AutoSize = True
        Me.RdButton_2x7_A4.ForeColor = System.Drawing.Color.Black
        Me.RdButton_2x7_A4.Location = New System.Drawing.Point(65, 46)
        Me.RdButton_2x7_A4.Name = "RdButton_2x7_A4"
        Me.RdButton_2x7_A4.Size = New System.Drawing.Size(220, 20)
        Me.RdButton_2x7_A4.TabIndex = 8
        Me.RdButton_2x7_A4.Text = "14 labels (2 columns x 7 rows) A4"
        Me.RdButton_2x7_A4.UseVisualStyleBackColor = True
        '
        'RdButton_5x13_A4
        '
        Me.RdButton_5x13_A4.AutoSize = True
        Me.RdButton_5x13_A4.ForeColor = System.Drawing.Color.Black
        Me.RdButton_5x13_A4.Location = New System.Drawing.Point(65, 211)
        Me.RdButton_5x13_A4.Name = "RdButton_5x13_A4"
        Me.RdButton_5x13_A4.Size = New System.Drawing.Size(227, 20)
        Me.RdButton_5x13_A4.TabIndex = 13
        Me.RdButton_5x13_A4.Text = "65 labels (5 columns x 13 rows) A4"
        Me.RdButton_5x13_A4.UseVisualStyleBackColor = True
        '
        'RdButton_3x9_A4
        '
        Me.RdButton_3x9_A4.AutoSize = True
        Me.RdButton_3x9_A4.ForeColor = System.Drawing.Color.Black
        Me.RdButton_3x9_A4.Location = New System.Drawing.Point(65, 141)
        Me.RdButton_3x9_A4.Name = "RdButton_3x9_A4"
        Me.RdButton_3x9_A4.Size = New System.Drawing.Size(220, 20)
        Me.RdButton_3x9_A4.TabIndex = 11
        Me.RdButton_3x9_A4.Text = "27 labels (3 columns x 9 rows) A4"
        Me.RdButton_3x9_A4.UseVisualStyleBackColor = True
        '
        'GroupBoxUS_Letter
        '
        Me.GroupBoxUS_Letter.Controls.Add(Me.RdButton_2x5_US)
        Me.GroupBoxUS_Letter.Controls.Add(Me.RdButton_4x8_US)
        Me.GroupBoxUS_Letter.Controls.Add(Me.RdButton_3x10_US)
        Me.GroupBoxUS_Letter.Controls.Add(Me.RdButton_5x10_US)
        Me.GroupBoxUS_Letter.Location = New System.Drawing.Point(-5, 132)
        Me.GroupBoxUS_Letter.Name = "GroupBoxUS_Letter"
        Me.GroupBoxUS_Letter.Size = New System.Drawing.Size(147, 244)
        Me.GroupBoxUS_Letter.TabIndex = 21
        Me.GroupBoxUS_Letter.TabStop = False
        '
        'RdButton_2x5_US
        '
        Me.RdButton_2x5_US.AutoSize = True
        Me.RdButton_2x5_US.ForeColor = System.Drawing.Color.Black
        Me.RdButton_2x5_US.Location = New System.Drawing.Point(63, 185)
        Me.RdButton_2x5_US.Name = "RdButton_2x5_US"
        Me.RdButton_2x5_US.Size = New System.Drawing.Size(255, 20)
        Me.RdButton_2x5_US.TabIndex = 20
        Me.RdButton_2x5_US.Text = "10 labels (2 columns x 5 rows) US letter"
        Me.RdButton_2x5_US.UseVisualStyleBackColor = True
        '
        'RdButton_4x8_US
        '
        Me.RdButton_4x8_US.AutoSize = True
        Me.RdButton_4x8_US.ForeColor = System.Drawing.Color.Black
        Me.RdButton_4x8_US.Location = New System.Drawing.Point(63, 139)
        Me.RdButton_4x8_US.Name = "RdButton_4x8_US"
        Me.RdButton_4x8_US.Size = New System.Drawing.Size(255, 20)
        Me.RdButton_4x8_US.TabIndex = 19
        Me.RdButton_4x8_US.Text = "32 labels (4 columns x 8 rows) US letter"
        Me.RdButton_4x8_US.UseVisualStyleBackColor = True
        '
        'RdButton_3x10_US
        '
        Me.RdButton_3x10_US.AutoSize = True
        Me.RdButton_3x10_US.ForeColor = System.Drawing.Color.Black
        Me.RdButton_3x10_US.Location = New System.Drawing.Point(63, 94)
        Me.RdButton_3x10_US.Name = "RdButton_3x10_US"
        Me.RdButton_3x10_US.Size = New System.Drawing.Size(262, 20)
        Me.RdButton_3x10_US.TabIndex = 18
        Me.RdButton_3x10_US.Text = "30 labels (3 columns x 10 rows) US letter"
        Me.RdButton_3x10_US.UseVisualStyleBackColor = True
        '
        'RdButton_5x10_US
        '
        Me.RdButton_5x10_US.AutoSize = True
        Me.RdButton_5x10_US.ForeColor = System.Drawing.Color.Black
        Me.RdButton_5x10_US.Location = New System.Drawing.Point(63, 49)
        Me.RdButton_5x10_US.Name = "RdButton_5x10_US"
        Me.RdButton_5x10_US.Size = New System.Drawing.Size(262, 20)
        Me.RdButton_5x10_US.TabIndex = 17
        Me.RdButton_5x10_US.Text = "50 labels (5 columns x 10 rows) US letter"
        Me.RdButton_5x10_US.UseVisualStyleBackColor = True
        '
        'GroupBoxA5
        '
        Me.GroupBoxA5.Controls.Add(Me.RdButton_3x4_A5)
        Me.GroupBoxA5.Location = New System.Drawing.Point(162, 133)
        Me.GroupBoxA5.Name = "GroupBoxA5"
        Me.GroupBoxA5.Size = New System.Drawing.Size(116, 243)
        Me.GroupBoxA5.TabIndex = 20
        Me.GroupBoxA5.TabStop = False
        '
        'RdButton_3x4_A5
        '
        Me.RdButton_3x4_A5.AutoSize = True
        Me.RdButton_3x4_A5.ForeColor = System.Drawing.Color.Black
        Me.RdButton_3x4_A5.Location = New System.Drawing.Point(63, 114)
        Me.RdButton_3x4_A5.Name = "RdButton_3x4_A5"
        Me.RdButton_3x4_A5.Size = New System.Drawing.Size(220, 20)
        Me.RdButton_3x4_A5.TabIndex = 6
        Me.RdButton_3x4_A5.Text = "12 labels (3 columns x 4 rows) A5"
        Me.RdButton_3x4_A5.UseVisualStyleBackColor = True
        '
        'GroupBoxEntete
        '
        Me.GroupBoxEntete.Controls.Add(Me.RadioButtonUS_Letter)
        Me.GroupBoxEntete.Controls.Add(Me.RadioButtonA5)
        Me.GroupBoxEntete.Controls.Add(Me.RadioButtonA4)
        Me.GroupBoxEntete.Controls.Add(Me.RdButton_Rouleau)
        Me.GroupBoxEntete.Location = New System.Drawing.Point(62, 72)
        Me.GroupBoxEntete.Name = "GroupBoxEntete"
        Me.GroupBoxEntete.Size = New System.Drawing.Size(587, 48)
        Me.GroupBoxEntete.TabIndex = 16
        Me.GroupBoxEntete.TabStop = False
        Me.GroupBoxEntete.Text = "Format"
        '
        'RadioButtonUS_Letter
        '
        Me.RadioButtonUS_Letter.AccessibleDescription = "US letter"
        Me.RadioButtonUS_Letter.AccessibleName = "US letter"
        Me.RadioButtonUS_Letter.AutoSize = True
        Me.RadioButtonUS_Letter.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonUS_Letter.Location = New System.Drawing.Point(235, 17)
        Me.RadioButtonUS_Letter.Name = "RadioButtonUS_Letter"
        Me.RadioButtonUS_Letter.Size = New System.Drawing.Size(81, 20)
        Me.RadioButtonUS_Letter.TabIndex = 8
        Me.RadioButtonUS_Letter.Text = "US Letter"
        Me.RadioButtonUS_Letter.UseVisualStyleBackColor = True
        '
        'RadioButtonA5
        '
        Me.RadioButtonA5.AccessibleDescription = "A5"
        Me.RadioButtonA5.AccessibleName = "A5"
        Me.RadioButtonA5.AutoSize = True
        Me.RadioButtonA5.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonA5.Location = New System.Drawing.Point(146, 17)
        Me.RadioButtonA5.Name = "RadioButtonA5"
        Me.RadioButtonA5.Size = New System.Drawing.Size(42, 20)
        Me.RadioButtonA5.TabIndex = 7
        Me.RadioButtonA5.Text = "A5"
        Me.RadioButtonA5.UseVisualStyleBackColor = True
        '
        'RadioButtonA4
        '
        Me.RadioButtonA4.AccessibleDescription = "A4"
        Me.RadioButtonA4.AccessibleName = "A4"
        Me.RadioButtonA4.AutoSize = True
        Me.RadioButtonA4.Checked = True
        Me.RadioButtonA4.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonA4.Location = New System.Drawing.Point(65, 17)
        Me.RadioButtonA4.Name = "RadioButtonA4"
        Me.RadioButtonA4.Size = New System.Drawing.Size(42, 20)
        Me.RadioButtonA4.TabIndex = 6
        Me.RadioButtonA4.TabStop = True
        Me.RadioButtonA4.Text = "A4"
        Me.RadioButtonA4.UseVisualStyleBackColor = True
        '
        'RdButton_Rouleau
        '
        Me.RdButton_Rouleau.AccessibleDescription = "Labels roll"
        Me.RdButton_Rouleau.AccessibleName = "Labels roll"
        Me.RdButton_Rouleau.AutoSize = True
        Me.RdButton_Rouleau.ForeColor = System.Drawing.Color.Black
        Me.RdButton_Rouleau.Location = New System.Drawing.Point(355, 17)
        Me.RdButton_Rouleau.Name = "RdButton_Rouleau"
        Me.RdButton_Rouleau.Size = New System.Drawing.Size(168, 20)
        Me.RdButton_Rouleau.TabIndex = 5
        Me.RdButton_Rouleau.Text = "Roll of labels (1 column)"
        Me.RdButton_Rouleau.UseVisualStyleBackColor = True
        '
        'Button5
        '
        Me.Button5.AccessibleDescription = "Help"
        Me.Button5.AccessibleName = "Help"
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(539, 397)
        Me.Button5.Margin = New System.Windows.Forms.Padding(4)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(110, 37)
        Me.Button5.TabIndex = 15
        Me.Button5.Text = "Help"
        Me.Button5.UseVisualStyleBackColor = True
        '
        'Label24
        '
        Me.Label24.BackColor = System.Drawing.Color.Transparent
        Me.Label24.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label24.ForeColor = System.Drawing.Color.Black
        Me.Label24.Location = New System.Drawing.Point(59, 453)
        Me.Label24.Name = "Label24"
        Me.Label24.Size = New System.Drawing.Size(587, 81)
        Me.Label24.TabIndex = 11
        Me.Label24.Text = resources.GetString("Label24.Text")
        '
        'Label23
        '
        Me.Label23.BackColor = System.Drawing.Color.Transparent
        Me.Label23.ForeColor = System.Drawing.Color.Blue
        Me.Label23.Location = New System.Drawing.Point(59, 19)
        Me.Label23.Name = "Label23"
        Me.Label23.Size = New System.Drawing.Size(536, 50)
        Me.Label23.TabIndex = 6
        Me.Label23.Text = "Select your label sheet type, the settings will be automatically calculated after" & _
    " a click on the [Apply settings] button."
        '
        'ButtonAppliquerReglages
        '
        Me.ButtonAppliquerReglages.AccessibleDescription = "Apply settings"
        Me.ButtonAppliquerReglages.AccessibleName = "Apply settings"
        Me.ButtonAppliquerReglages.Enabled = False
        Me.ButtonAppliquerReglages.ForeColor = System.Drawing.Color.Black
        Me.ButtonAppliquerReglages.Location = New System.Drawing.Point(62, 397)
        Me.ButtonAppliquerReglages.Name = "ButtonAppliquerReglages"
        Me.ButtonAppliquerReglages.Size = New System.Drawing.Size(433, 37)
        Me.ButtonAppliquerReglages.TabIndex = 14
        Me.ButtonAppliquerReglages.Text = "Apply settings"
        Me.ButtonAppliquerReglages.UseVisualStyleBackColor = True
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.Transparent
        Me.MenuStrip1.Dock = System.Windows.Forms.DockStyle.None
        Me.MenuStrip1.Location = New System.Drawing.Point(303, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(202, 24)
        Me.MenuStrip1.TabIndex = 54
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'ToolStrip1
        '
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton1, Me.ToolStripButton2})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 0)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(737, 28)
        Me.ToolStrip1.TabIndex = 55
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.AccessibleDescription = "Save Options"
        Me.ToolStripButton1.AccessibleName = "Save Options"
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Margin = New System.Windows.Forms.Padding(10, 1, 10, 2)
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(24, 25)
        Me.ToolStripButton1.Text = "Save Options"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.AccessibleDescription = "Open Options"
        Me.ToolStripButton2.AccessibleName = "Open Options"
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(25, 25)
        Me.ToolStripButton2.Text = "Open Options"
        '
        'Reglages
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.FloralWhite
        Me.ClientSize = New System.Drawing.Size(737, 650)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.Button4)
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.Button3)
        Me.Controls.Add(Me.Button2)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.Transparent
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Reglages"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterParent
        Me.Text = "Options/Settings"
        CType(Me.ListNbColonnes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericCoefCadreY, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericCoefCadreX, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCouleurCommentaire, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCouleurTitre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCouleurCodeBarre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListNbCodeBarres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListHauteurPage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListLargeurPage, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox8.ResumeLayout(False)
        Me.GroupBox8.PerformLayout()
        CType(Me.PictureBoxPaysage, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxPortrait, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox6.PerformLayout()
        CType(Me.NumericEspaceVertical, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarEspaceVertical, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox7.ResumeLayout(False)
        Me.GroupBox7.PerformLayout()
        CType(Me.NumericEspaceTitre, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarEspaceTitre, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox9.ResumeLayout(False)
        Me.GroupBox9.PerformLayout()
        CType(Me.NumericComment, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarComment, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabControl1.ResumeLayout(False)
        Me.TabReglages.ResumeLayout(False)
        Me.TabReglages.PerformLayout()
        Me.GroupBox12.ResumeLayout(False)
        Me.GroupBox12.PerformLayout()
        CType(Me.NumericDecalHorizontal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericDecalVertical, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarDecalHorizontal, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.TrackBarDecalVertical, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabImpression.ResumeLayout(False)
        Me.TabImpression.PerformLayout()
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox10.ResumeLayout(False)
        Me.GroupBox10.PerformLayout()
        Me.GroupBox11.ResumeLayout(False)
        Me.GroupBox11.PerformLayout()
        Me.TabPlanches.ResumeLayout(False)
        Me.GroupBox_Rol.ResumeLayout(False)
        Me.GroupBox_Rol.PerformLayout()
        CType(Me.NbEtiquettesRouleau, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericLargeurEtiquette, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.NumericHauteurEtiquette, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBoxA4.ResumeLayout(False)
        Me.GroupBoxA4.PerformLayout()
        Me.GroupBoxUS_Letter.ResumeLayout(False)
        Me.GroupBoxUS_Letter.PerformLayout()
        Me.GroupBoxA5.ResumeLayout(False)
        Me.GroupBoxA5.PerformLayout()
        Me.GroupBoxEntete.ResumeLayout(False)
        Me.GroupBoxEntete.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
End Class
