Partial Class Form1
    Inherits System.Windows.Forms.Form

    'REMARQUE : la procédure suivante est requise par le Concepteur Windows Form
    'Elle peut être modifiée à l'aide du Concepteur Windows Form.  
    'Ne la modifiez pas à l'aide de l'éditeur de code.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Form1))
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.ToolStripStatusLabel1 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel3 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusLabel2 = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripTypeCode = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripStatusDigits = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolStripNewVersionDispo = New System.Windows.Forms.ToolStripStatusLabel()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.LabelCleControle = New System.Windows.Forms.Label()
        Me.TxtChaine = New System.Windows.Forms.TextBox()
        Me.PictureBox1 = New System.Windows.Forms.PictureBox()
        Me.ListNbCodeBarres = New System.Windows.Forms.NumericUpDown()
        Me.CheckBox2 = New System.Windows.Forms.CheckBox()
        Me.CheckBox1 = New System.Windows.Forms.CheckBox()
        Me.PictureSite = New System.Windows.Forms.PictureBox()
        Me.Button2 = New System.Windows.Forms.Button()
        Me.Button4 = New System.Windows.Forms.Button()
        Me.Button3 = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.PictureBox3 = New System.Windows.Forms.PictureBox()
        Me.ButtonValider = New System.Windows.Forms.Button()
        Me.RadioButtonEAN13 = New System.Windows.Forms.RadioButton()
        Me.TextBox_CodeDessous = New System.Windows.Forms.TextBox()
        Me.TxtCommentaire = New System.Windows.Forms.TextBox()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.ColorDialog1 = New System.Windows.Forms.ColorDialog()
        Me.RichTextBox1 = New System.Windows.Forms.RichTextBox()
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.pDoc = New System.Drawing.Printing.PrintDocument()
        Me.psd = New System.Windows.Forms.PageSetupDialog()
        Me.pPreview = New System.Windows.Forms.PrintPreviewDialog()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.PictureBox2 = New System.Windows.Forms.PictureBox()
        Me.RadioButtonEAN128 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonCode128 = New System.Windows.Forms.RadioButton()
        Me.RadioButtonEAN8 = New System.Windows.Forms.RadioButton()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ButtonCodeAleatoire = New System.Windows.Forms.Button()
        Me.Combo_Code = New System.Windows.Forms.ComboBox()
        Me.GroupBox3 = New System.Windows.Forms.GroupBox()
        Me.TxtTitre = New System.Windows.Forms.TextBox()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButton6 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton2 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton1 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton3 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton10 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton9 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton7 = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButton12 = New System.Windows.Forms.ToolStripButton()
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.CourseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EffacerToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem6 = New System.Windows.Forms.ToolStripSeparator()
        Me.OuvrirUneCourseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.EnregistrerLaCourseToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripSeparator9 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripMenuItem8 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem10 = New System.Windows.Forms.ToolStripSeparator()
        Me.QuitterToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.FichierToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem4 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripMenuItem()
        Me.PlanchesPrédéfiniesToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem7 = New System.Windows.Forms.ToolStripSeparator()
        Me.ThèmeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.BleuToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VertToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GrisToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimerToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.AperçuAvantImpressionToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImprimerToolStripMenuItem2 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImporterToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.TableauToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.ImporterVersExcelToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ImporterVersOpenOfficeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.CommanderToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.VersionComplèteToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DévérToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.DemandeDévoluationsToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ContacterLauteurToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.AideToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem9 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem5 = New System.Windows.Forms.ToolStripSeparator()
        Me.FAQToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem11 = New System.Windows.Forms.ToolStripSeparator()
        Me.ÀproposdeToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.GroupBox4 = New System.Windows.Forms.GroupBox()
        Me.Button9 = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.Button5 = New System.Windows.Forms.Button()
        Me.Button6 = New System.Windows.Forms.Button()
        Me.Button7 = New System.Windows.Forms.Button()
        Me.Button8 = New System.Windows.Forms.Button()
        Me.StatusStrip1.SuspendLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.ListNbCodeBarres, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureSite, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.ToolStrip1.SuspendLayout()
        Me.MenuStrip1.SuspendLayout()
        Me.GroupBox4.SuspendLayout()
        Me.SuspendLayout()
        '
        'StatusStrip1
        '
        Me.StatusStrip1.AutoSize = False
        Me.StatusStrip1.BackColor = System.Drawing.Color.GhostWhite
        Me.StatusStrip1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripStatusLabel1, Me.ToolStripStatusLabel3, Me.ToolStripStatusLabel2, Me.ToolStripTypeCode, Me.ToolStripStatusDigits, Me.ToolStripNewVersionDispo})
        Me.StatusStrip1.Location = New System.Drawing.Point(0, 680)
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.StatusStrip1.RenderMode = System.Windows.Forms.ToolStripRenderMode.ManagerRenderMode
        Me.StatusStrip1.Size = New System.Drawing.Size(898, 20)
        Me.StatusStrip1.SizingGrip = False
        Me.StatusStrip1.TabIndex = 9
        Me.StatusStrip1.Text = "StatusStrip1"
        '
        'ToolStripStatusLabel1
        '
        Me.ToolStripStatusLabel1.BackColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusLabel1.ForeColor = System.Drawing.Color.FromArgb(CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer), CType(CType(224, Byte), Integer))
        Me.ToolStripStatusLabel1.Name = "ToolStripStatusLabel1"
        Me.ToolStripStatusLabel1.Size = New System.Drawing.Size(0, 15)
        '
        'ToolStripStatusLabel3
        '
        Me.ToolStripStatusLabel3.ForeColor = System.Drawing.Color.Transparent
        Me.ToolStripStatusLabel3.Name = "ToolStripStatusLabel3"
        Me.ToolStripStatusLabel3.Size = New System.Drawing.Size(52, 15)
        Me.ToolStripStatusLabel3.Text = "---------"
        '
        'ToolStripStatusLabel2
        '
        Me.ToolStripStatusLabel2.ForeColor = System.Drawing.Color.Black
        Me.ToolStripStatusLabel2.Name = "ToolStripStatusLabel2"
        Me.ToolStripStatusLabel2.Size = New System.Drawing.Size(94, 15)
        Me.ToolStripStatusLabel2.Text = "Barcode Type :"
        '
        'ToolStripTypeCode
        '
        Me.ToolStripTypeCode.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripTypeCode.ForeColor = System.Drawing.Color.Black
        Me.ToolStripTypeCode.Name = "ToolStripTypeCode"
        Me.ToolStripTypeCode.Size = New System.Drawing.Size(52, 15)
        Me.ToolStripTypeCode.Text = "EAN 13"
        '
        'ToolStripStatusDigits
        '
        Me.ToolStripStatusDigits.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ToolStripStatusDigits.ForeColor = System.Drawing.Color.Black
        Me.ToolStripStatusDigits.Name = "ToolStripStatusDigits"
        Me.ToolStripStatusDigits.Size = New System.Drawing.Size(92, 15)
        Me.ToolStripStatusDigits.Text = "(12 +1 digits)"
        '
        'ToolStripNewVersionDispo
        '
        Me.ToolStripNewVersionDispo.AccessibleDescription = "new version available"
        Me.ToolStripNewVersionDispo.AccessibleName = "new version available"
        Me.ToolStripNewVersionDispo.ForeColor = System.Drawing.Color.DarkGreen
        Me.ToolStripNewVersionDispo.IsLink = True
        Me.ToolStripNewVersionDispo.LinkColor = System.Drawing.Color.DarkGreen
        Me.ToolStripNewVersionDispo.Margin = New System.Windows.Forms.Padding(25, 3, 0, 2)
        Me.ToolStripNewVersionDispo.Name = "ToolStripNewVersionDispo"
        Me.ToolStripNewVersionDispo.Size = New System.Drawing.Size(131, 15)
        Me.ToolStripNewVersionDispo.Text = "new version available"
        Me.ToolStripNewVersionDispo.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolStripNewVersionDispo.ToolTipText = "Télécharger la dernière version"
        Me.ToolStripNewVersionDispo.Visible = False
        '
        'ToolTip1
        '
        Me.ToolTip1.AutomaticDelay = 5000
        Me.ToolTip1.AutoPopDelay = 6000
        Me.ToolTip1.InitialDelay = 50
        Me.ToolTip1.ReshowDelay = 50
        Me.ToolTip1.UseAnimation = False
        '
        'LabelCleControle
        '
        Me.LabelCleControle.BackColor = System.Drawing.Color.White
        Me.LabelCleControle.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.LabelCleControle.Cursor = System.Windows.Forms.Cursors.No
        Me.LabelCleControle.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCleControle.ForeColor = System.Drawing.Color.Black
        Me.LabelCleControle.Location = New System.Drawing.Point(458, 49)
        Me.LabelCleControle.Name = "LabelCleControle"
        Me.LabelCleControle.Size = New System.Drawing.Size(29, 25)
        Me.LabelCleControle.TabIndex = 7
        Me.LabelCleControle.Text = "  "
        Me.LabelCleControle.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        Me.ToolTip1.SetToolTip(Me.LabelCleControle, "Control key is automatically calculated")
        '
        'TxtChaine
        '
        Me.TxtChaine.BackColor = System.Drawing.Color.DarkGray
        Me.TxtChaine.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.TxtChaine.Cursor = System.Windows.Forms.Cursors.Default
        Me.TxtChaine.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtChaine.ForeColor = System.Drawing.Color.Black
        Me.TxtChaine.Location = New System.Drawing.Point(173, 109)
        Me.TxtChaine.Name = "TxtChaine"
        Me.TxtChaine.ReadOnly = True
        Me.TxtChaine.Size = New System.Drawing.Size(260, 22)
        Me.TxtChaine.TabIndex = 47
        Me.TxtChaine.TabStop = False
        Me.TxtChaine.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.ToolTip1.SetToolTip(Me.TxtChaine, "Code alpha")
        Me.TxtChaine.Visible = False
        '
        'PictureBox1
        '
        Me.PictureBox1.Image = CType(resources.GetObject("PictureBox1.Image"), System.Drawing.Image)
        Me.PictureBox1.Location = New System.Drawing.Point(519, 31)
        Me.PictureBox1.Name = "PictureBox1"
        Me.PictureBox1.Size = New System.Drawing.Size(22, 26)
        Me.PictureBox1.TabIndex = 73
        Me.PictureBox1.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox1, "Check this box to remember title")
        '
        'ListNbCodeBarres
        '
        Me.ListNbCodeBarres.AccessibleDescription = "Number of barcodes to print"
        Me.ListNbCodeBarres.AccessibleName = "Number of barcodes to print"
        Me.ListNbCodeBarres.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ListNbCodeBarres.Location = New System.Drawing.Point(26, 594)
        Me.ListNbCodeBarres.Maximum = New Decimal(New Integer() {9999, 0, 0, 0})
        Me.ListNbCodeBarres.Minimum = New Decimal(New Integer() {1, 0, 0, 0})
        Me.ListNbCodeBarres.Name = "ListNbCodeBarres"
        Me.ListNbCodeBarres.Size = New System.Drawing.Size(53, 27)
        Me.ListNbCodeBarres.TabIndex = 20
        Me.ToolTip1.SetToolTip(Me.ListNbCodeBarres, "Number of barcodes to print")
        Me.ListNbCodeBarres.Value = New Decimal(New Integer() {10, 0, 0, 0})
        '
        'CheckBox2
        '
        Me.CheckBox2.AutoSize = True
        Me.CheckBox2.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.CheckBox2.ForeColor = System.Drawing.Color.Black
        Me.CheckBox2.Location = New System.Drawing.Point(501, 185)
        Me.CheckBox2.Name = "CheckBox2"
        Me.CheckBox2.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox2.TabIndex = 12
        Me.ToolTip1.SetToolTip(Me.CheckBox2, "Check this box to remember comment")
        Me.CheckBox2.UseVisualStyleBackColor = True
        '
        'CheckBox1
        '
        Me.CheckBox1.AutoSize = True
        Me.CheckBox1.Font = New System.Drawing.Font("Verdana", 7.0!)
        Me.CheckBox1.ForeColor = System.Drawing.Color.Black
        Me.CheckBox1.Location = New System.Drawing.Point(500, 34)
        Me.CheckBox1.Name = "CheckBox1"
        Me.CheckBox1.Size = New System.Drawing.Size(15, 14)
        Me.CheckBox1.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.CheckBox1, "Check this box to remember title")
        Me.CheckBox1.UseVisualStyleBackColor = True
        '
        'PictureSite
        '
        Me.PictureSite.AccessibleDescription = "website"
        Me.PictureSite.AccessibleName = "website"
        Me.PictureSite.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.PictureSite.Cursor = System.Windows.Forms.Cursors.Hand
        Me.PictureSite.Image = CType(resources.GetObject("PictureSite.Image"), System.Drawing.Image)
        Me.PictureSite.Location = New System.Drawing.Point(577, 592)
        Me.PictureSite.Name = "PictureSite"
        Me.PictureSite.Size = New System.Drawing.Size(29, 29)
        Me.PictureSite.SizeMode = System.Windows.Forms.PictureBoxSizeMode.StretchImage
        Me.PictureSite.TabIndex = 172
        Me.PictureSite.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureSite, "website")
        '
        'Button2
        '
        Me.Button2.AccessibleDescription = "Print preview"
        Me.Button2.AccessibleName = "preview"
        Me.Button2.BackColor = System.Drawing.Color.DimGray
        Me.Button2.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button2.ForeColor = System.Drawing.Color.Maroon
        Me.Button2.Image = CType(resources.GetObject("Button2.Image"), System.Drawing.Image)
        Me.Button2.Location = New System.Drawing.Point(270, 577)
        Me.Button2.Name = "Button2"
        Me.Button2.Size = New System.Drawing.Size(77, 61)
        Me.Button2.TabIndex = 21
        Me.ToolTip1.SetToolTip(Me.Button2, "Preview")
        Me.Button2.UseVisualStyleBackColor = False
        '
        'Button4
        '
        Me.Button4.AccessibleDescription = "Print"
        Me.Button4.AccessibleName = "Print"
        Me.Button4.BackColor = System.Drawing.Color.DimGray
        Me.Button4.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button4.ForeColor = System.Drawing.Color.DarkGreen
        Me.Button4.Image = CType(resources.GetObject("Button4.Image"), System.Drawing.Image)
        Me.Button4.Location = New System.Drawing.Point(448, 577)
        Me.Button4.Name = "Button4"
        Me.Button4.Size = New System.Drawing.Size(77, 61)
        Me.Button4.TabIndex = 23
        Me.ToolTip1.SetToolTip(Me.Button4, "Print label sheet")
        Me.Button4.UseVisualStyleBackColor = False
        '
        'Button3
        '
        Me.Button3.AccessibleDescription = "Settings"
        Me.Button3.AccessibleName = "Settings"
        Me.Button3.BackColor = System.Drawing.Color.DimGray
        Me.Button3.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Button3.ForeColor = System.Drawing.Color.Maroon
        Me.Button3.Image = CType(resources.GetObject("Button3.Image"), System.Drawing.Image)
        Me.Button3.Location = New System.Drawing.Point(102, 577)
        Me.Button3.Name = "Button3"
        Me.Button3.Size = New System.Drawing.Size(77, 61)
        Me.Button3.TabIndex = 22
        Me.ToolTip1.SetToolTip(Me.Button3, "Settings")
        Me.Button3.UseVisualStyleBackColor = False
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label1.Location = New System.Drawing.Point(455, 30)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(74, 13)
        Me.Label1.TabIndex = 4
        Me.Label1.Text = "Control key"
        Me.ToolTip1.SetToolTip(Me.Label1, "Control key is automatically calculated")
        '
        'PictureBox3
        '
        Me.PictureBox3.Image = CType(resources.GetObject("PictureBox3.Image"), System.Drawing.Image)
        Me.PictureBox3.Location = New System.Drawing.Point(519, 182)
        Me.PictureBox3.Name = "PictureBox3"
        Me.PictureBox3.Size = New System.Drawing.Size(22, 26)
        Me.PictureBox3.TabIndex = 75
        Me.PictureBox3.TabStop = False
        Me.ToolTip1.SetToolTip(Me.PictureBox3, "Check this box to remember comment")
        '
        'ButtonValider
        '
        Me.ButtonValider.BackColor = System.Drawing.Color.Transparent
        Me.ButtonValider.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ButtonValider.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonValider.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.ButtonValider.ForeColor = System.Drawing.Color.Transparent
        Me.ButtonValider.Image = CType(resources.GetObject("ButtonValider.Image"), System.Drawing.Image)
        Me.ButtonValider.Location = New System.Drawing.Point(453, 49)
        Me.ButtonValider.Name = "ButtonValider"
        Me.ButtonValider.Size = New System.Drawing.Size(35, 29)
        Me.ButtonValider.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.ButtonValider, "Validate")
        Me.ButtonValider.UseVisualStyleBackColor = True
        '
        'RadioButtonEAN13
        '
        Me.RadioButtonEAN13.AutoSize = True
        Me.RadioButtonEAN13.Checked = True
        Me.RadioButtonEAN13.ForeColor = System.Drawing.Color.MediumBlue
        Me.RadioButtonEAN13.Location = New System.Drawing.Point(94, 58)
        Me.RadioButtonEAN13.Name = "RadioButtonEAN13"
        Me.RadioButtonEAN13.Size = New System.Drawing.Size(70, 18)
        Me.RadioButtonEAN13.TabIndex = 2
        Me.RadioButtonEAN13.TabStop = True
        Me.RadioButtonEAN13.Text = "EAN 13"
        Me.RadioButtonEAN13.UseVisualStyleBackColor = True
        '
        'TextBox_CodeDessous
        '
        Me.TextBox_CodeDessous.BackColor = System.Drawing.Color.White
        Me.TextBox_CodeDessous.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TextBox_CodeDessous.Font = New System.Drawing.Font("Tahoma", 14.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBox_CodeDessous.ForeColor = System.Drawing.Color.Black
        Me.TextBox_CodeDessous.Location = New System.Drawing.Point(76, 153)
        Me.TextBox_CodeDessous.MaxLength = 25
        Me.TextBox_CodeDessous.Name = "TextBox_CodeDessous"
        Me.TextBox_CodeDessous.Size = New System.Drawing.Size(420, 23)
        Me.TextBox_CodeDessous.TabIndex = 70
        Me.TextBox_CodeDessous.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'TxtCommentaire
        '
        Me.TxtCommentaire.BackColor = System.Drawing.Color.White
        Me.TxtCommentaire.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtCommentaire.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtCommentaire.ForeColor = System.Drawing.Color.Black
        Me.TxtCommentaire.Location = New System.Drawing.Point(76, 182)
        Me.TxtCommentaire.MaxLength = LOGPIXELSY
        Me.TxtCommentaire.Name = "TxtCommentaire"
        Me.TxtCommentaire.Size = New System.Drawing.Size(420, 20)
        Me.TxtCommentaire.TabIndex = 11
        Me.TxtCommentaire.Text = "Type a comment here"
        Me.TxtCommentaire.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'SaveFileDialog1
        '
        Me.SaveFileDialog1.Filter = "File *.cba|*.cba"
        Me.SaveFileDialog1.InitialDirectory = "c:\EAN13"
        Me.SaveFileDialog1.Title = "Save as ......"
        '
        'Label2
        '
        Me.Label2.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label2.ForeColor = System.Drawing.Color.MediumBlue
        Me.Label2.Location = New System.Drawing.Point(142, 28)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(291, 15)
        Me.Label2.TabIndex = 5
        Me.Label2.Text = "12 digit code"
        Me.Label2.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'OpenFileDialog1
        '
        Me.OpenFileDialog1.Filter = "Type *.cba|*.cba"
        Me.OpenFileDialog1.InitialDirectory = "c:\EAN13"
        Me.OpenFileDialog1.Title = "Open ......"
        '
        'RichTextBox1
        '
        Me.RichTextBox1.BackColor = System.Drawing.Color.White
        Me.RichTextBox1.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.RichTextBox1.ContextMenuStrip = Me.ContextMenuStrip1
        Me.RichTextBox1.Cursor = System.Windows.Forms.Cursors.Default
        Me.RichTextBox1.Font = New System.Drawing.Font("Code EAN13", 72.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(2, Byte))
        Me.RichTextBox1.ForeColor = System.Drawing.Color.Black
        Me.RichTextBox1.Location = New System.Drawing.Point(76, 51)
        Me.RichTextBox1.Multiline = False
        Me.RichTextBox1.Name = "RichTextBox1"
        Me.RichTextBox1.ReadOnly = True
        Me.RichTextBox1.ScrollBars = System.Windows.Forms.RichTextBoxScrollBars.None
        Me.RichTextBox1.Size = New System.Drawing.Size(420, 130)
        Me.RichTextBox1.TabIndex = 60
        Me.RichTextBox1.TabStop = False
        Me.RichTextBox1.Text = ""
        '
        'ContextMenuStrip1
        '
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem1})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        Me.ContextMenuStrip1.Size = New System.Drawing.Size(149, 26)
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.AccessibleDescription = "Copy"
        Me.ToolStripMenuItem1.AccessibleName = "Copy"
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        Me.ToolStripMenuItem1.Size = New System.Drawing.Size(148, 22)
        Me.ToolStripMenuItem1.Text = "Copy barcode"
        '
        'pPreview
        '
        Me.pPreview.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.pPreview.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.pPreview.ClientSize = New System.Drawing.Size(400, 300)
        Me.pPreview.Document = Me.pDoc
        Me.pPreview.Enabled = True
        Me.pPreview.Icon = CType(resources.GetObject("pPreview.Icon"), System.Drawing.Icon)
        Me.pPreview.Name = "pPreview"
        Me.pPreview.Visible = False
        '
        'GroupBox1
        '
        Me.GroupBox1.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox1.Controls.Add(Me.Panel3)
        Me.GroupBox1.Controls.Add(Me.TxtChaine)
        Me.GroupBox1.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox1.ForeColor = System.Drawing.Color.Black
        Me.GroupBox1.Location = New System.Drawing.Point(26, 33)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(580, 131)
        Me.GroupBox1.TabIndex = 1
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "1-Select barcode type"
        '
        'Panel3
        '
        Me.Panel3.BackColor = System.Drawing.Color.White
        Me.Panel3.BorderStyle = System.Windows.Forms.BorderStyle.Fixed3D
        Me.Panel3.Controls.Add(Me.PictureBox2)
        Me.Panel3.Controls.Add(Me.RadioButtonEAN128)
        Me.Panel3.Controls.Add(Me.RadioButtonEAN13)
        Me.Panel3.Controls.Add(Me.RadioButtonCode128)
        Me.Panel3.Controls.Add(Me.RadioButtonEAN8)
        Me.Panel3.ForeColor = System.Drawing.Color.FromArgb(CType(CType(0, Byte), Integer), CType(CType(0, Byte), Integer), CType(CType(64, Byte), Integer))
        Me.Panel3.Location = New System.Drawing.Point(13, 18)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(550, 100)
        Me.Panel3.TabIndex = 1
        Me.Panel3.TabStop = True
        '
        'PictureBox2
        '
        Me.PictureBox2.BackColor = System.Drawing.Color.Transparent
        Me.PictureBox2.Image = CType(resources.GetObject("PictureBox2.Image"), System.Drawing.Image)
        Me.PictureBox2.Location = New System.Drawing.Point(196, 9)
        Me.PictureBox2.Name = "PictureBox2"
        Me.PictureBox2.Size = New System.Drawing.Size(153, 81)
        Me.PictureBox2.SizeMode = System.Windows.Forms.PictureBoxSizeMode.Zoom
        Me.PictureBox2.TabIndex = 66
        Me.PictureBox2.TabStop = False
        '
        'RadioButtonEAN128
        '
        Me.RadioButtonEAN128.AutoSize = True
        Me.RadioButtonEAN128.ForeColor = System.Drawing.Color.MediumBlue
        Me.RadioButtonEAN128.Location = New System.Drawing.Point(395, 18)
        Me.RadioButtonEAN128.Name = "RadioButtonEAN128"
        Me.RadioButtonEAN128.Size = New System.Drawing.Size(78, 18)
        Me.RadioButtonEAN128.TabIndex = 3
        Me.RadioButtonEAN128.Text = "EAN 128"
        Me.RadioButtonEAN128.UseVisualStyleBackColor = True
        '
        'RadioButtonCode128
        '
        Me.RadioButtonCode128.AutoSize = True
        Me.RadioButtonCode128.ForeColor = System.Drawing.Color.MediumBlue
        Me.RadioButtonCode128.Location = New System.Drawing.Point(395, 58)
        Me.RadioButtonCode128.Name = "RadioButtonCode128"
        Me.RadioButtonCode128.Size = New System.Drawing.Size(86, 18)
        Me.RadioButtonCode128.TabIndex = 4
        Me.RadioButtonCode128.Text = "Code 128"
        Me.RadioButtonCode128.UseVisualStyleBackColor = True
        '
        'RadioButtonEAN8
        '
        Me.RadioButtonEAN8.AutoSize = True
        Me.RadioButtonEAN8.ForeColor = System.Drawing.Color.MediumBlue
        Me.RadioButtonEAN8.Location = New System.Drawing.Point(94, 18)
        Me.RadioButtonEAN8.Name = "RadioButtonEAN8"
        Me.RadioButtonEAN8.Size = New System.Drawing.Size(62, 18)
        Me.RadioButtonEAN8.TabIndex = 1
        Me.RadioButtonEAN8.TabStop = True
        Me.RadioButtonEAN8.Text = "EAN 8"
        Me.RadioButtonEAN8.UseVisualStyleBackColor = True
        '
        'GroupBox2
        '
        Me.GroupBox2.BackColor = System.Drawing.Color.White
        Me.GroupBox2.Controls.Add(Me.Label2)
        Me.GroupBox2.Controls.Add(Me.ButtonValider)
        Me.GroupBox2.Controls.Add(Me.ButtonCodeAleatoire)
        Me.GroupBox2.Controls.Add(Me.LabelCleControle)
        Me.GroupBox2.Controls.Add(Me.Combo_Code)
        Me.GroupBox2.Controls.Add(Me.Label1)
        Me.GroupBox2.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox2.ForeColor = System.Drawing.Color.Black
        Me.GroupBox2.Location = New System.Drawing.Point(26, 190)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(580, 116)
        Me.GroupBox2.TabIndex = 5
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "2-Enter a code"
        '
        'ButtonCodeAleatoire
        '
        Me.ButtonCodeAleatoire.AccessibleDescription = "random code"
        Me.ButtonCodeAleatoire.AccessibleName = "random code"
        Me.ButtonCodeAleatoire.Font = New System.Drawing.Font("Verdana", 6.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonCodeAleatoire.ForeColor = System.Drawing.Color.Black
        Me.ButtonCodeAleatoire.Location = New System.Drawing.Point(13, 49)
        Me.ButtonCodeAleatoire.Name = "ButtonCodeAleatoire"
        Me.ButtonCodeAleatoire.Size = New System.Drawing.Size(111, 26)
        Me.ButtonCodeAleatoire.TabIndex = 6
        Me.ButtonCodeAleatoire.Text = "random code"
        Me.ButtonCodeAleatoire.UseVisualStyleBackColor = True
        '
        'Combo_Code
        '
        Me.Combo_Code.AccessibleDescription = "code"
        Me.Combo_Code.AccessibleName = "code"
        Me.Combo_Code.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.Suggest
        Me.Combo_Code.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.ListItems
        Me.Combo_Code.BackColor = System.Drawing.Color.White
        Me.Combo_Code.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Combo_Code.FormattingEnabled = True
        Me.Combo_Code.Location = New System.Drawing.Point(142, 49)
        Me.Combo_Code.MaxLength = 12
        Me.Combo_Code.Name = "Combo_Code"
        Me.Combo_Code.Size = New System.Drawing.Size(291, 27)
        Me.Combo_Code.TabIndex = 7
        '
        'GroupBox3
        '
        Me.GroupBox3.BackColor = System.Drawing.Color.WhiteSmoke
        Me.GroupBox3.Controls.Add(Me.PictureBox3)
        Me.GroupBox3.Controls.Add(Me.PictureBox1)
        Me.GroupBox3.Controls.Add(Me.CheckBox2)
        Me.GroupBox3.Controls.Add(Me.CheckBox1)
        Me.GroupBox3.Controls.Add(Me.TextBox_CodeDessous)
        Me.GroupBox3.Controls.Add(Me.TxtCommentaire)
        Me.GroupBox3.Controls.Add(Me.RichTextBox1)
        Me.GroupBox3.Controls.Add(Me.TxtTitre)
        Me.GroupBox3.Controls.Add(Me.Panel1)
        Me.GroupBox3.Font = New System.Drawing.Font("Verdana", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBox3.ForeColor = System.Drawing.Color.Black
        Me.GroupBox3.Location = New System.Drawing.Point(26, 337)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(580, 227)
        Me.GroupBox3.TabIndex = 9
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "3-Complete and print"
        '
        'TxtTitre
        '
        Me.TxtTitre.BackColor = System.Drawing.Color.White
        Me.TxtTitre.BorderStyle = System.Windows.Forms.BorderStyle.None
        Me.TxtTitre.Font = New System.Drawing.Font("Tahoma", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TxtTitre.ForeColor = System.Drawing.Color.Black
        Me.TxtTitre.Location = New System.Drawing.Point(76, 30)
        Me.TxtTitre.MaxLength = LOGPIXELSY
        Me.TxtTitre.Name = "TxtTitre"
        Me.TxtTitre.Size = New System.Drawing.Size(420, 20)
        Me.TxtTitre.TabIndex = 9
        Me.TxtTitre.Text = "Type a title here"
        Me.TxtTitre.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        '
        'Panel1
        '
        Me.Panel1.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Panel1.Location = New System.Drawing.Point(75, 29)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(423, 174)
        Me.Panel1.TabIndex = 74
        '
        'ToolStrip1
        '
        Me.ToolStrip1.BackColor = System.Drawing.Color.White
        Me.ToolStrip1.Dock = System.Windows.Forms.DockStyle.Left
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButton6, Me.ToolStripButton2, Me.ToolStripButton1, Me.ToolStripButton3, Me.ToolStripButton10, Me.ToolStripButton9, Me.ToolStripButton7, Me.ToolStripButton12})
        Me.ToolStrip1.Location = New System.Drawing.Point(0, 24)
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStrip1.Size = New System.Drawing.Size(51, 656)
        Me.ToolStrip1.TabIndex = 30
        Me.ToolStrip1.TabStop = True
        Me.ToolStrip1.Text = "ToolStrip1"
        '
        'ToolStripButton6
        '
        Me.ToolStripButton6.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton6.Image = CType(resources.GetObject("ToolStripButton6.Image"), System.Drawing.Image)
        Me.ToolStripButton6.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton6.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton6.Name = "ToolStripButton6"
        Me.ToolStripButton6.Size = New System.Drawing.Size(48, 36)
        Me.ToolStripButton6.Text = "ToolStripButton6"
        Me.ToolStripButton6.ToolTipText = "Settings"
        '
        'ToolStripButton2
        '
        Me.ToolStripButton2.AccessibleDescription = "Edit Data Sheet"
        Me.ToolStripButton2.AccessibleName = "Edit Data Sheet"
        Me.ToolStripButton2.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton2.Image = CType(resources.GetObject("ToolStripButton2.Image"), System.Drawing.Image)
        Me.ToolStripButton2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton2.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton2.Name = "ToolStripButton2"
        Me.ToolStripButton2.Size = New System.Drawing.Size(48, 37)
        Me.ToolStripButton2.Text = "ToolStripButton3"
        Me.ToolStripButton2.ToolTipText = "Edit Data Sheet"
        '
        'ToolStripButton1
        '
        Me.ToolStripButton1.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton1.Image = CType(resources.GetObject("ToolStripButton1.Image"), System.Drawing.Image)
        Me.ToolStripButton1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton1.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton1.Name = "ToolStripButton1"
        Me.ToolStripButton1.Size = New System.Drawing.Size(48, 46)
        Me.ToolStripButton1.Text = "ToolStripButton1"
        Me.ToolStripButton1.ToolTipText = "Import from Excel"
        '
        'ToolStripButton3
        '
        Me.ToolStripButton3.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton3.Image = CType(resources.GetObject("ToolStripButton3.Image"), System.Drawing.Image)
        Me.ToolStripButton3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton3.Name = "ToolStripButton3"
        Me.ToolStripButton3.Size = New System.Drawing.Size(48, 43)
        Me.ToolStripButton3.Text = "ToolStripButton2"
        Me.ToolStripButton3.ToolTipText = "Import from Open-Office Calc"
        '
        'ToolStripButton10
        '
        Me.ToolStripButton10.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton10.Image = CType(resources.GetObject("ToolStripButton10.Image"), System.Drawing.Image)
        Me.ToolStripButton10.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton10.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton10.Name = "ToolStripButton10"
        Me.ToolStripButton10.Size = New System.Drawing.Size(48, 49)
        Me.ToolStripButton10.Text = "ToolStripButton5"
        Me.ToolStripButton10.ToolTipText = "Print Preview"
        '
        'ToolStripButton9
        '
        Me.ToolStripButton9.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton9.Image = CType(resources.GetObject("ToolStripButton9.Image"), System.Drawing.Image)
        Me.ToolStripButton9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton9.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton9.Name = "ToolStripButton9"
        Me.ToolStripButton9.Size = New System.Drawing.Size(48, 49)
        Me.ToolStripButton9.Text = "ToolStripButton4"
        Me.ToolStripButton9.ToolTipText = "Print"
        '
        'ToolStripButton7
        '
        Me.ToolStripButton7.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton7.Image = CType(resources.GetObject("ToolStripButton7.Image"), System.Drawing.Image)
        Me.ToolStripButton7.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton7.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton7.Name = "ToolStripButton7"
        Me.ToolStripButton7.Size = New System.Drawing.Size(48, 50)
        Me.ToolStripButton7.Text = "ToolStripButton3"
        Me.ToolStripButton7.ToolTipText = "Export to image file"
        '
        'ToolStripButton12
        '
        Me.ToolStripButton12.DisplayStyle = System.Windows.Forms.ToolStripItemDisplayStyle.Image
        Me.ToolStripButton12.Image = CType(resources.GetObject("ToolStripButton12.Image"), System.Drawing.Image)
        Me.ToolStripButton12.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripButton12.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripButton12.Name = "ToolStripButton12"
        Me.ToolStripButton12.Size = New System.Drawing.Size(48, 29)
        Me.ToolStripButton12.Text = "Help"
        '
        'MenuStrip1
        '
        Me.MenuStrip1.BackColor = System.Drawing.Color.White
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CourseToolStripMenuItem, Me.FichierToolStripMenuItem, Me.ImprimerToolStripMenuItem1, Me.ImporterToolStripMenuItem, Me.CommanderToolStripMenuItem, Me.AideToolStripMenuItem})
        Me.MenuStrip1.Location = New System.Drawing.Point(0, 0)
        Me.MenuStrip1.Name = "MenuStrip1"
        Me.MenuStrip1.Size = New System.Drawing.Size(898, 24)
        Me.MenuStrip1.TabIndex = 200
        Me.MenuStrip1.Text = "MenuStrip1"
        '
        'CourseToolStripMenuItem
        '
        Me.CourseToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.EffacerToolStripMenuItem, Me.ToolStripMenuItem6, Me.OuvrirUneCourseToolStripMenuItem, Me.EnregistrerLaCourseToolStripMenuItem, Me.ToolStripSeparator9, Me.ToolStripMenuItem8, Me.ToolStripMenuItem10, Me.QuitterToolStripMenuItem1})
        Me.CourseToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.CourseToolStripMenuItem.Name = "CourseToolStripMenuItem"
        Me.CourseToolStripMenuItem.Size = New System.Drawing.Size(37, 20)
        Me.CourseToolStripMenuItem.Text = "&File"
        '
        'EffacerToolStripMenuItem
        '
        Me.EffacerToolStripMenuItem.Image = CType(resources.GetObject("EffacerToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EffacerToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EffacerToolStripMenuItem.Name = "EffacerToolStripMenuItem"
        Me.EffacerToolStripMenuItem.Size = New System.Drawing.Size(206, 38)
        Me.EffacerToolStripMenuItem.Text = "&Delete"
        '
        'ToolStripMenuItem6
        '
        Me.ToolStripMenuItem6.Name = "ToolStripMenuItem6"
        Me.ToolStripMenuItem6.Size = New System.Drawing.Size(203, 6)
        '
        'OuvrirUneCourseToolStripMenuItem
        '
        Me.OuvrirUneCourseToolStripMenuItem.Image = CType(resources.GetObject("OuvrirUneCourseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.OuvrirUneCourseToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.OuvrirUneCourseToolStripMenuItem.Name = "OuvrirUneCourseToolStripMenuItem"
        Me.OuvrirUneCourseToolStripMenuItem.Size = New System.Drawing.Size(206, 38)
        Me.OuvrirUneCourseToolStripMenuItem.Text = "&Open"
        '
        'EnregistrerLaCourseToolStripMenuItem
        '
        Me.EnregistrerLaCourseToolStripMenuItem.Image = CType(resources.GetObject("EnregistrerLaCourseToolStripMenuItem.Image"), System.Drawing.Image)
        Me.EnregistrerLaCourseToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.EnregistrerLaCourseToolStripMenuItem.Name = "EnregistrerLaCourseToolStripMenuItem"
        Me.EnregistrerLaCourseToolStripMenuItem.Size = New System.Drawing.Size(206, 38)
        Me.EnregistrerLaCourseToolStripMenuItem.Text = "&Save as"
        '
        'ToolStripSeparator9
        '
        Me.ToolStripSeparator9.Name = "ToolStripSeparator9"
        Me.ToolStripSeparator9.Size = New System.Drawing.Size(203, 6)
        '
        'ToolStripMenuItem8
        '
        Me.ToolStripMenuItem8.AccessibleDescription = "Enregistrer"
        Me.ToolStripMenuItem8.AccessibleName = "Enregistrer"
        Me.ToolStripMenuItem8.Image = CType(resources.GetObject("ToolStripMenuItem8.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem8.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem8.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripMenuItem8.Name = "ToolStripMenuItem8"
        Me.ToolStripMenuItem8.Size = New System.Drawing.Size(206, 38)
        Me.ToolStripMenuItem8.Text = "&Create barcode image"
        '
        'ToolStripMenuItem10
        '
        Me.ToolStripMenuItem10.Name = "ToolStripMenuItem10"
        Me.ToolStripMenuItem10.Size = New System.Drawing.Size(203, 6)
        '
        'QuitterToolStripMenuItem1
        '
        Me.QuitterToolStripMenuItem1.Name = "QuitterToolStripMenuItem1"
        Me.QuitterToolStripMenuItem1.ShortcutKeys = CType((System.Windows.Forms.Keys.Control Or System.Windows.Forms.Keys.Q), System.Windows.Forms.Keys)
        Me.QuitterToolStripMenuItem1.Size = New System.Drawing.Size(206, 38)
        Me.QuitterToolStripMenuItem1.Text = "E&xit"
        '
        'FichierToolStripMenuItem
        '
        Me.FichierToolStripMenuItem.AccessibleDescription = "Options"
        Me.FichierToolStripMenuItem.AccessibleName = "Options"
        Me.FichierToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem4, Me.ToolStripMenuItem3, Me.PlanchesPrédéfiniesToolStripMenuItem, Me.ToolStripMenuItem7, Me.ThèmeToolStripMenuItem})
        Me.FichierToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.FichierToolStripMenuItem.Name = "FichierToolStripMenuItem"
        Me.FichierToolStripMenuItem.Size = New System.Drawing.Size(61, 20)
        Me.FichierToolStripMenuItem.Text = "&Options"
        '
        'ToolStripMenuItem4
        '
        Me.ToolStripMenuItem4.AccessibleDescription = "Setting"
        Me.ToolStripMenuItem4.AccessibleName = "Setting"
        Me.ToolStripMenuItem4.Image = CType(resources.GetObject("ToolStripMenuItem4.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem4.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem4.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripMenuItem4.Name = "ToolStripMenuItem4"
        Me.ToolStripMenuItem4.Size = New System.Drawing.Size(168, 38)
        Me.ToolStripMenuItem4.Text = "&Setting"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.AccessibleDescription = "Printing"
        Me.ToolStripMenuItem3.AccessibleName = "Printing"
        Me.ToolStripMenuItem3.Image = CType(resources.GetObject("ToolStripMenuItem3.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem3.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem3.ImageTransparentColor = System.Drawing.Color.Magenta
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        Me.ToolStripMenuItem3.Size = New System.Drawing.Size(168, 38)
        Me.ToolStripMenuItem3.Text = "&Printing"
        '
        'PlanchesPrédéfiniesToolStripMenuItem
        '
        Me.PlanchesPrédéfiniesToolStripMenuItem.Image = CType(resources.GetObject("PlanchesPrédéfiniesToolStripMenuItem.Image"), System.Drawing.Image)
        Me.PlanchesPrédéfiniesToolStripMenuItem.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.PlanchesPrédéfiniesToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.PlanchesPrédéfiniesToolStripMenuItem.Name = "PlanchesPrédéfiniesToolStripMenuItem"
        Me.PlanchesPrédéfiniesToolStripMenuItem.Size = New System.Drawing.Size(168, 38)
        Me.PlanchesPrédéfiniesToolStripMenuItem.Text = "&Label sheets"
        '
        'ToolStripMenuItem7
        '
        Me.ToolStripMenuItem7.Name = "ToolStripMenuItem7"
        Me.ToolStripMenuItem7.Size = New System.Drawing.Size(165, 6)
        '
        'ThèmeToolStripMenuItem
        '
        Me.ThèmeToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.BleuToolStripMenuItem, Me.VertToolStripMenuItem, Me.GrisToolStripMenuItem})
        Me.ThèmeToolStripMenuItem.Image = CType(resources.GetObject("ThèmeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ThèmeToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ThèmeToolStripMenuItem.Name = "ThèmeToolStripMenuItem"
        Me.ThèmeToolStripMenuItem.Size = New System.Drawing.Size(168, 38)
        Me.ThèmeToolStripMenuItem.Text = "&Colors"
        '
        'BleuToolStripMenuItem
        '
        Me.BleuToolStripMenuItem.Name = "BleuToolStripMenuItem"
        Me.BleuToolStripMenuItem.Size = New System.Drawing.Size(105, 22)
        Me.BleuToolStripMenuItem.Text = "&Blue"
        '
        'VertToolStripMenuItem
        '
        Me.VertToolStripMenuItem.Name = "VertToolStripMenuItem"
        Me.VertToolStripMenuItem.Size = New System.Drawing.Size(105, 22)
        Me.VertToolStripMenuItem.Text = "&Green"
        '
        'GrisToolStripMenuItem
        '
        Me.GrisToolStripMenuItem.Name = "GrisToolStripMenuItem"
        Me.GrisToolStripMenuItem.Size = New System.Drawing.Size(105, 22)
        Me.GrisToolStripMenuItem.Text = "Gra&y"
        '
        'ImprimerToolStripMenuItem1
        '
        Me.ImprimerToolStripMenuItem1.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.AperçuAvantImpressionToolStripMenuItem1, Me.ImprimerToolStripMenuItem2})
        Me.ImprimerToolStripMenuItem1.ForeColor = System.Drawing.Color.Black
        Me.ImprimerToolStripMenuItem1.Name = "ImprimerToolStripMenuItem1"
        Me.ImprimerToolStripMenuItem1.Size = New System.Drawing.Size(44, 20)
        Me.ImprimerToolStripMenuItem1.Text = "&Print"
        '
        'AperçuAvantImpressionToolStripMenuItem1
        '
        Me.AperçuAvantImpressionToolStripMenuItem1.Image = CType(resources.GetObject("AperçuAvantImpressionToolStripMenuItem1.Image"), System.Drawing.Image)
        Me.AperçuAvantImpressionToolStripMenuItem1.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.AperçuAvantImpressionToolStripMenuItem1.Name = "AperçuAvantImpressionToolStripMenuItem1"
        Me.AperçuAvantImpressionToolStripMenuItem1.Size = New System.Drawing.Size(168, 38)
        Me.AperçuAvantImpressionToolStripMenuItem1.Text = "Print Previe&w"
        '
        'ImprimerToolStripMenuItem2
        '
        Me.ImprimerToolStripMenuItem2.Image = CType(resources.GetObject("ImprimerToolStripMenuItem2.Image"), System.Drawing.Image)
        Me.ImprimerToolStripMenuItem2.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ImprimerToolStripMenuItem2.Name = "ImprimerToolStripMenuItem2"
        Me.ImprimerToolStripMenuItem2.Size = New System.Drawing.Size(168, 38)
        Me.ImprimerToolStripMenuItem2.Text = "&Print barcode"
        '
        'ImporterToolStripMenuItem
        '
        Me.ImporterToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.TableauToolStripMenuItem, Me.ToolStripMenuItem2, Me.ImporterVersExcelToolStripMenuItem, Me.ImporterVersOpenOfficeToolStripMenuItem})
        Me.ImporterToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.ImporterToolStripMenuItem.Name = "ImporterToolStripMenuItem"
        Me.ImporterToolStripMenuItem.Size = New System.Drawing.Size(109, 20)
        Me.ImporterToolStripMenuItem.Text = "&Multiple barcode"
        '
        'TableauToolStripMenuItem
        '
        Me.TableauToolStripMenuItem.AccessibleDescription = "Edit Data Sheet"
        Me.TableauToolStripMenuItem.AccessibleName = "Edit Data Sheet"
        Me.TableauToolStripMenuItem.Image = CType(resources.GetObject("TableauToolStripMenuItem.Image"), System.Drawing.Image)
        Me.TableauToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.TableauToolStripMenuItem.Name = "TableauToolStripMenuItem"
        Me.TableauToolStripMenuItem.Size = New System.Drawing.Size(228, 40)
        Me.TableauToolStripMenuItem.Text = "&Edit/Create Data Sheet"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        Me.ToolStripMenuItem2.Size = New System.Drawing.Size(225, 6)
        '
        'ImporterVersExcelToolStripMenuItem
        '
        Me.ImporterVersExcelToolStripMenuItem.Image = CType(resources.GetObject("ImporterVersExcelToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImporterVersExcelToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ImporterVersExcelToolStripMenuItem.Name = "ImporterVersExcelToolStripMenuItem"
        Me.ImporterVersExcelToolStripMenuItem.Size = New System.Drawing.Size(228, 40)
        Me.ImporterVersExcelToolStripMenuItem.Text = "Import from &Excel"
        '
        'ImporterVersOpenOfficeToolStripMenuItem
        '
        Me.ImporterVersOpenOfficeToolStripMenuItem.Image = CType(resources.GetObject("ImporterVersOpenOfficeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ImporterVersOpenOfficeToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ImporterVersOpenOfficeToolStripMenuItem.Name = "ImporterVersOpenOfficeToolStripMenuItem"
        Me.ImporterVersOpenOfficeToolStripMenuItem.Size = New System.Drawing.Size(228, 40)
        Me.ImporterVersOpenOfficeToolStripMenuItem.Text = "Import from & &Open Office"
        '
        'CommanderToolStripMenuItem
        '
        Me.CommanderToolStripMenuItem.AccessibleDescription = "Order"
        Me.CommanderToolStripMenuItem.AccessibleName = "Order"
        Me.CommanderToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.VersionComplèteToolStripMenuItem, Me.DévérToolStripMenuItem, Me.DemandeDévoluationsToolStripMenuItem, Me.ContacterLauteurToolStripMenuItem})
        Me.CommanderToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.CommanderToolStripMenuItem.Name = "CommanderToolStripMenuItem"
        Me.CommanderToolStripMenuItem.Size = New System.Drawing.Size(49, 20)
        Me.CommanderToolStripMenuItem.Text = "Or&der"
        '
        'VersionComplèteToolStripMenuItem
        '
        Me.VersionComplèteToolStripMenuItem.AccessibleDescription = "Purchase"
        Me.VersionComplèteToolStripMenuItem.AccessibleName = "Purchase"
        Me.VersionComplèteToolStripMenuItem.Checked = True
        Me.VersionComplèteToolStripMenuItem.CheckState = System.Windows.Forms.CheckState.Checked
        Me.VersionComplèteToolStripMenuItem.Image = CType(resources.GetObject("VersionComplèteToolStripMenuItem.Image"), System.Drawing.Image)
        Me.VersionComplèteToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.VersionComplèteToolStripMenuItem.Name = "VersionComplèteToolStripMenuItem"
        Me.VersionComplèteToolStripMenuItem.Size = New System.Drawing.Size(176, 46)
        Me.VersionComplèteToolStripMenuItem.Text = "&Purchase"
        '
        'DévérToolStripMenuItem
        '
        Me.DévérToolStripMenuItem.AccessibleDescription = "Registration"
        Me.DévérToolStripMenuItem.AccessibleName = "Registration"
        Me.DévérToolStripMenuItem.Image = CType(resources.GetObject("DévérToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DévérToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DévérToolStripMenuItem.Name = "DévérToolStripMenuItem"
        Me.DévérToolStripMenuItem.Size = New System.Drawing.Size(176, 46)
        Me.DévérToolStripMenuItem.Text = "&Registration"
        '
        'DemandeDévoluationsToolStripMenuItem
        '
        Me.DemandeDévoluationsToolStripMenuItem.Image = CType(resources.GetObject("DemandeDévoluationsToolStripMenuItem.Image"), System.Drawing.Image)
        Me.DemandeDévoluationsToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.DemandeDévoluationsToolStripMenuItem.Name = "DemandeDévoluationsToolStripMenuItem"
        Me.DemandeDévoluationsToolStripMenuItem.Size = New System.Drawing.Size(176, 46)
        Me.DemandeDévoluationsToolStripMenuItem.Text = "Contact"
        Me.DemandeDévoluationsToolStripMenuItem.Visible = False
        '
        'ContacterLauteurToolStripMenuItem
        '
        Me.ContacterLauteurToolStripMenuItem.AccessibleDescription = "Contact"
        Me.ContacterLauteurToolStripMenuItem.AccessibleName = "Contact"
        Me.ContacterLauteurToolStripMenuItem.Image = CType(resources.GetObject("ContacterLauteurToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ContacterLauteurToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ContacterLauteurToolStripMenuItem.Name = "ContacterLauteurToolStripMenuItem"
        Me.ContacterLauteurToolStripMenuItem.Size = New System.Drawing.Size(176, 46)
        Me.ContacterLauteurToolStripMenuItem.Text = "&Contact"
        Me.ContacterLauteurToolStripMenuItem.Visible = False
        '
        'AideToolStripMenuItem
        '
        Me.AideToolStripMenuItem.AccessibleDescription = "Help"
        Me.AideToolStripMenuItem.AccessibleName = "Help"
        Me.AideToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripMenuItem9, Me.ToolStripMenuItem5, Me.FAQToolStripMenuItem, Me.ToolStripMenuItem11, Me.ÀproposdeToolStripMenuItem})
        Me.AideToolStripMenuItem.ForeColor = System.Drawing.Color.Black
        Me.AideToolStripMenuItem.Name = "AideToolStripMenuItem"
        Me.AideToolStripMenuItem.Size = New System.Drawing.Size(44, 20)
        Me.AideToolStripMenuItem.Text = "&Help"
        '
        'ToolStripMenuItem9
        '
        Me.ToolStripMenuItem9.AccessibleDescription = "Help Contents"
        Me.ToolStripMenuItem9.AccessibleName = "Help Contents"
        Me.ToolStripMenuItem9.Image = CType(resources.GetObject("ToolStripMenuItem9.Image"), System.Drawing.Image)
        Me.ToolStripMenuItem9.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ToolStripMenuItem9.Name = "ToolStripMenuItem9"
        Me.ToolStripMenuItem9.Size = New System.Drawing.Size(167, 36)
        Me.ToolStripMenuItem9.Text = "&Help Contents"
        '
        'ToolStripMenuItem5
        '
        Me.ToolStripMenuItem5.Name = "ToolStripMenuItem5"
        Me.ToolStripMenuItem5.Size = New System.Drawing.Size(164, 6)
        '
        'FAQToolStripMenuItem
        '
        Me.FAQToolStripMenuItem.Image = CType(resources.GetObject("FAQToolStripMenuItem.Image"), System.Drawing.Image)
        Me.FAQToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.FAQToolStripMenuItem.Name = "FAQToolStripMenuItem"
        Me.FAQToolStripMenuItem.Size = New System.Drawing.Size(167, 36)
        Me.FAQToolStripMenuItem.Text = "&FAQ"
        '
        'ToolStripMenuItem11
        '
        Me.ToolStripMenuItem11.Name = "ToolStripMenuItem11"
        Me.ToolStripMenuItem11.Size = New System.Drawing.Size(164, 6)
        '
        'ÀproposdeToolStripMenuItem
        '
        Me.ÀproposdeToolStripMenuItem.AccessibleDescription = "About"
        Me.ÀproposdeToolStripMenuItem.AccessibleName = "About"
        Me.ÀproposdeToolStripMenuItem.Image = CType(resources.GetObject("ÀproposdeToolStripMenuItem.Image"), System.Drawing.Image)
        Me.ÀproposdeToolStripMenuItem.ImageScaling = System.Windows.Forms.ToolStripItemImageScaling.None
        Me.ÀproposdeToolStripMenuItem.Name = "ÀproposdeToolStripMenuItem"
        Me.ÀproposdeToolStripMenuItem.Size = New System.Drawing.Size(167, 36)
        Me.ÀproposdeToolStripMenuItem.Text = "&About"
        '
        'GroupBox4
        '
        Me.GroupBox4.BackColor = System.Drawing.Color.Silver
        Me.GroupBox4.Controls.Add(Me.GroupBox1)
        Me.GroupBox4.Controls.Add(Me.Button3)
        Me.GroupBox4.Controls.Add(Me.Button4)
        Me.GroupBox4.Controls.Add(Me.Button2)
        Me.GroupBox4.Controls.Add(Me.GroupBox2)
        Me.GroupBox4.Controls.Add(Me.PictureSite)
        Me.GroupBox4.Controls.Add(Me.GroupBox3)
        Me.GroupBox4.Controls.Add(Me.ListNbCodeBarres)
        Me.GroupBox4.Location = New System.Drawing.Point(155, 22)
        Me.GroupBox4.Name = "GroupBox4"
        Me.GroupBox4.Size = New System.Drawing.Size(635, 644)
        Me.GroupBox4.TabIndex = 204
        Me.GroupBox4.TabStop = False
        '
        'Button9
        '
        Me.Button9.Location = New System.Drawing.Point(821, 336)
        Me.Button9.Name = "Button9"
        Me.Button9.Size = New System.Drawing.Size(75, 23)
        Me.Button9.TabIndex = 173
        Me.Button9.Text = "Button9"
        Me.Button9.UseVisualStyleBackColor = True
        Me.Button9.Visible = False
        '
        'Button1
        '
        Me.Button1.ForeColor = System.Drawing.Color.Black
        Me.Button1.Location = New System.Drawing.Point(796, 55)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(75, 23)
        Me.Button1.TabIndex = 205
        Me.Button1.TabStop = False
        Me.Button1.Text = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        Me.Button1.Visible = False
        '
        'Button5
        '
        Me.Button5.ForeColor = System.Drawing.Color.Black
        Me.Button5.Location = New System.Drawing.Point(791, 128)
        Me.Button5.Name = "Button5"
        Me.Button5.Size = New System.Drawing.Size(107, 23)
        Me.Button5.TabIndex = 206
        Me.Button5.Text = "Font présente?"
        Me.Button5.UseVisualStyleBackColor = True
        Me.Button5.Visible = False
        '
        'Button6
        '
        Me.Button6.ForeColor = System.Drawing.Color.Black
        Me.Button6.Location = New System.Drawing.Point(796, 231)
        Me.Button6.Name = "Button6"
        Me.Button6.Size = New System.Drawing.Size(102, 23)
        Me.Button6.TabIndex = 207
        Me.Button6.Text = "+ Code 128"
        Me.Button6.UseVisualStyleBackColor = True
        Me.Button6.Visible = False
        '
        'Button7
        '
        Me.Button7.ForeColor = System.Drawing.Color.Black
        Me.Button7.Location = New System.Drawing.Point(796, 284)
        Me.Button7.Name = "Button7"
        Me.Button7.Size = New System.Drawing.Size(102, 23)
        Me.Button7.TabIndex = 208
        Me.Button7.Text = "+ EAN13"
        Me.Button7.UseVisualStyleBackColor = True
        Me.Button7.Visible = False
        '
        'Button8
        '
        Me.Button8.Location = New System.Drawing.Point(821, 413)
        Me.Button8.Name = "Button8"
        Me.Button8.Size = New System.Drawing.Size(75, 23)
        Me.Button8.TabIndex = 209
        Me.Button8.Text = "Button8"
        Me.Button8.UseVisualStyleBackColor = True
        Me.Button8.Visible = False
        '
        'Form1
        '
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.None
        Me.BackColor = System.Drawing.Color.LightSteelBlue
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ClientSize = New System.Drawing.Size(898, 700)
        Me.Controls.Add(Me.Button9)
        Me.Controls.Add(Me.Button8)
        Me.Controls.Add(Me.Button7)
        Me.Controls.Add(Me.Button6)
        Me.Controls.Add(Me.Button5)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.GroupBox4)
        Me.Font = New System.Drawing.Font("Verdana", 8.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ForeColor = System.Drawing.Color.White
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "Form1"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "BARCODE EXPRESS"
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        CType(Me.PictureBox1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ListNbCodeBarres, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureSite, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox3, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.GroupBox3.PerformLayout()
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
