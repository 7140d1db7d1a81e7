Imports System.Reflection

Public Class FenetreTests

    ''' <summary>
    ''' Runs a non-public handler by name through reflection, with the form as sender; a public or
    ''' misspelt name makes GetMethod give Nothing, and Invoke then throws a NullReferenceException.
    ''' </summary>
    Private Shared Sub Appeler(ByVal F As Barcode.Form1, ByVal Nom As String, ByVal e As Object)
        GetType(Barcode.Form1).GetMethod(Nom, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F, {F, e})
    End Sub

    <Fact>
    Public Sub DemarrageLitReglagesCodesRecentsEtEtatEssai()
        ' The settings are written before the form is built so that Form1_Load reads them; the
        ' assertions expect TYC 1 to select EAN 8, THC 1 to check VertToolStripMenuItem, entry 1
        ' to be listed as a recent code and MTI to fill the title and tick CheckBox1.
        SaveSetting("gxname", "nor", "TYC", "1")
        SaveSetting("gxname", "nor", "THC", "1")
        SaveSetting("gxname", "nor", "1", "7654321")
        SaveSetting("gxname", "nor", "MTI", "Mon titre")
        Dim F As New Barcode.Form1
        Appeler(F, "Form1_Load", EventArgs.Empty)
        Assert.True(F.RadioButtonEAN8.Checked)
        Assert.True(F.VertToolStripMenuItem.Checked)
        Assert.True(F.Combo_Code.Items.Contains("7654321"))
        Assert.Equal("Mon titre", F.TxtTitre.Text)
        Assert.True(F.CheckBox1.Checked)
        ' A STATUTLICENCE of 0 and a Tag of "0" on the code box go with the trial state that the
        ' window title shows.
        Assert.Equal(0, F.STATUTLICENCE)
        Assert.Equal("0", F.Combo_Code.Tag)
        Assert.Contains("Trial", F.Text)
        ' Settings persist between tests and runs, so the title is emptied again; the other keys
        ' stay as written.
        SaveSetting("gxname", "nor", "MTI", "")
    End Sub

    <Fact>
    Public Sub ChangerDeTypeAjusteLongueurEtGardeLeType()
        Dim F As New Barcode.Form1
        Appeler(F, "Form1_Load", EventArgs.Empty)
        ' Code 128 allows 40 characters and EAN 8 allows 7: "AB123456789" loses A and B and keeps
        ' its first seven digits, 1234567.
        F.RadioButtonCode128.Checked = True
        Assert.Equal(40, F.Combo_Code.MaxLength)
        F.Combo_Code.Text = "AB123456789"
        F.RadioButtonEAN8.Checked = True
        Assert.Equal(7, F.Combo_Code.MaxLength)
        Assert.Equal("1234567", F.Combo_Code.Text)
        ' The type change also redraws, so the drawing must equal EAN8's output.
        Assert.Equal(F.EAN8("1234567"), F.RichTextBox1.Text)
        ' The new type is saved at once, with TYC 1 meaning EAN 8 as in the startup test.
        Assert.Equal("1", GetSetting("gxname", "nor", "TYC", ""))
    End Sub

    <Fact>
    Public Sub FiltreAzertyPourLesEanSeulement()
        Dim F As New Barcode.Form1
        F.NBENVOI = 1
        F.RadioButtonEAN13.Checked = True
        ' On an AZERTY keyboard é shares a key with 2, so for EAN types the handler turns it into
        ' 2 and lets it through, while a letter is swallowed through Handled; under Code 128 the
        ' same letter passes.
        Dim e As New KeyPressEventArgs("é"c)
        Appeler(F, "Combo_Code_KeyPress", e)
        Assert.Equal("2"c, e.KeyChar)
        Assert.False(e.Handled)
        e = New KeyPressEventArgs("a"c)
        Appeler(F, "Combo_Code_KeyPress", e)
        Assert.True(e.Handled)
        F.RadioButtonCode128.Checked = True
        e = New KeyPressEventArgs("a"c)
        Appeler(F, "Combo_Code_KeyPress", e)
        Assert.False(e.Handled)
    End Sub

    <Fact>
    Public Sub CodeAuHasardDuTypeChoisiEtDessine()
        Dim F As New Barcode.Form1
        F.RadioButtonEAN8.Checked = True
        ' A random EAN 8 code has exactly seven digits, the check digit being left to the encoder,
        ' and the drawing must equal EAN8's output for it.
        F.ButtonCodeAleatoire_Click(F.ButtonCodeAleatoire, EventArgs.Empty)
        Assert.Matches("^[0-9]{7}$", F.Combo_Code.Text)
        Assert.Equal(F.EAN8(F.Combo_Code.Text), F.RichTextBox1.Text)
        F.RadioButtonCode128.Checked = True
        ' Under Code 128 the random code is 2 to 39 digits long.
        F.ButtonCodeAleatoire_Click(F.ButtonCodeAleatoire, EventArgs.Empty)
        Assert.Matches("^[0-9]{2,39}$", F.Combo_Code.Text)
        Assert.Equal(F.Code128(F.Combo_Code.Text), F.RichTextBox1.Text)
    End Sub

    <Fact>
    Public Sub EffacerGardeLeTitreCoche()
        Dim F As New Barcode.Form1
        F.Combo_Code.Text = "123456789012"
        F.TxtTitre.Text = "Titre gardé"
        F.TxtCommentaire.Text = "Commentaire"
        F.CheckBox1.Checked = True
        ' Clear empties the code, drawing and comment, but the title stays because CheckBox1 is
        ' ticked.
        F.EffacerToolStripMenuItem.PerformClick()
        Assert.Equal("", F.Combo_Code.Text)
        Assert.Equal("", F.RichTextBox1.Text)
        Assert.Equal("Titre gardé", F.TxtTitre.Text)
        Assert.Equal("", F.TxtCommentaire.Text)
    End Sub

    <Fact>
    Public Sub FichierCbaEnregistreRouvertEtAutreTypeRefuse()
        Dim F As New Barcode.Form1
        F.RadioButtonEAN8.Checked = True
        F.Combo_Code.Text = "7654321"
        F.TxtTitre.Text = "Titre"
        F.TxtCommentaire.Text = "Commentaire"
        Dim Chemin As String = IO.Path.Combine(IO.Path.GetTempPath(), "code-test.cba")
        IO.File.Delete(Chemin)
        ' The Clavier must exist before the click, because the modal save dialog blocks; its timer
        ' keeps ticking in the dialog's loop, types the path, then presses Return.
        Dim Touches As New Clavier("type " & Chemin, "key Return")
        F.EnregistrerLaCourseToolStripMenuItem.PerformClick()
        ' Switching to Code 128 and clearing ensure that the reopened file, not leftover state,
        ' restores type, code, title and comment.
        F.RadioButtonCode128.Checked = True
        F.EffacerToolStripMenuItem.PerformClick()
        Touches = New Clavier("type " & Chemin, "key Return")
        F.OuvrirUneCourseToolStripMenuItem.PerformClick()
        Assert.True(F.RadioButtonEAN8.Checked)
        Assert.Equal("7654321", F.Combo_Code.Text)
        Assert.Equal("Titre", F.TxtTitre.Text)
        Assert.Equal("Commentaire", F.TxtCommentaire.Text)
        ' A line of type|code|title|comment with a type the program refuses; the second Return
        ' dismisses the message, and the title must stay as it was.
        IO.File.WriteAllText(Chemin, "QR|7654321|Autre|Autre" & vbLf)
        Touches = New Clavier("type " & Chemin, "key Return", "key Return")
        F.OuvrirUneCourseToolStripMenuItem.PerformClick()
        Assert.Equal("Titre", F.TxtTitre.Text)
        ' An empty file also needs a second Return, and a valid file opened just after must still
        ' load.
        IO.File.WriteAllText(Chemin, "")
        Touches = New Clavier("type " & Chemin, "key Return", "key Return")
        F.OuvrirUneCourseToolStripMenuItem.PerformClick()
        IO.File.WriteAllText(Chemin, "EAN8|1234567|Suivant|" & vbLf)
        Touches = New Clavier("type " & Chemin, "key Return")
        F.OuvrirUneCourseToolStripMenuItem.PerformClick()
        Assert.Equal("Suivant", F.TxtTitre.Text)
    End Sub

    <Fact>
    Public Sub ImageEnregistreeAuFormatEtALaResolutionChoisis()
        ' The default Form1 holds the code that the export dialog draws; the image is checked
        ' against RichTextBox1's size.
        Dim F As Barcode.Form1 = Barcode.My.MyProject.Forms.Form1
        F.RadioButtonEAN13.Checked = True
        F.Combo_Code.Text = "200000000001"
        Dim E As New Barcode.Exporter_Image
        E.ComboFormat.Text = "bmp"
        ' The assertions expect twice the size of RichTextBox1, that is 192 DPI against a base of
        ' 96.
        E.NumericUpDownDPI.Value = 192
        E.CheckBoxOuvrirDossier.Checked = False
        Dim Chemin As String = IO.Path.Combine(IO.Path.GetTempPath(), "image-test.bmp")
        IO.File.Delete(Chemin)
        ' The path and Return answer the save dialog; the second Return answers the next dialog
        ' that the export opens.
        Dim Touches As New Clavier("type " & Chemin, "key Return", "key Return")
        E.GetType().GetMethod("Button1_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(E, {E, EventArgs.Empty})
        Using Image As New Drawing.Bitmap(Chemin)
            Assert.Equal(Drawing.Imaging.ImageFormat.Bmp.Guid, Image.RawFormat.Guid)
            Assert.Equal(F.RichTextBox1.Width * 2, Image.Width)
            Assert.Equal(F.RichTextBox1.Height * 2, Image.Height)
        End Using
    End Sub

    <Fact>
    Public Sub CopierMetLeCodeBarreDansLePressePapiers()
        Dim F As New Barcode.Form1
        F.RadioButtonEAN13.Checked = True
        F.Combo_Code.Text = "123456789012"
        F.ToolStripMenuItem1.PerformClick()
        Assert.Equal(F.EAN13("123456789012"), Clipboard.GetText())
    End Sub

    <Fact>
    Public Sub EnregistrementRefuseUnMauvaisCode()
        Dim F As Barcode.Form1 = Barcode.My.MyProject.Forms.Form1
        ' Form1_Load runs on the default instance because the registration result is read from it:
        ' after a refused key, STATUTLICENCE stays 0 and the title still reads Trial.
        Appeler(F, "Form1_Load", EventArgs.Empty)
        Dim D As New Barcode.deve
        D.GetType().GetMethod("deve_Load", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(D, {D, EventArgs.Empty})
        ' deve_Load fills Cle1 with digits followed by A; cle2 then gets a wrong value, and Return
        ' closes the message shown for the refusal.
        Assert.Matches("^[0-9]+A$", D.Cle1.Text)
        D.cle2.Text = "123456"
        Dim Touches As New Clavier("key Return")
        D.GetType().GetMethod("Command1_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(D, {D, EventArgs.Empty})
        Assert.Equal(0, F.STATUTLICENCE)
        Assert.Contains("Trial", F.Text)
    End Sub

    <Fact>
    Public Sub AchatOuvreLaPageDeCommande()
        Dim Journal As String = IO.Path.Combine(IO.Path.GetTempPath(), "navigateur.log")
        Dim Navigateur As String = IO.Path.Combine(IO.Path.GetTempPath(), "navigateur.sh")
        IO.File.Delete(Journal)
        ' BROWSER names a script that writes its first argument to the log, and the test expects
        ' the program to launch it; writing to .tmp and then moving the file makes the log appear
        ' only when complete, so the loop below never reads half of it.
        IO.File.WriteAllText(Navigateur, "#!/bin/sh" & vbLf & "echo ""$1"" > " & Journal & ".tmp && mv " & Journal & ".tmp " & Journal & vbLf)
        Process.Start("chmod", "+x " & Navigateur).WaitForExit()
        Environment.SetEnvironmentVariable("BROWSER", Navigateur)
        Dim F As New Barcode.Form1
        F.VersionComplèteToolStripMenuItem.PerformClick()
        ' Waits up to 100 times 100 ms, ten seconds in all, because the browser is started without
        ' waiting.
        For i As Integer = 1 To 100
            If IO.File.Exists(Journal) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal("https://www.barcode-vendor.example/BarcodeExpress.html", IO.File.ReadAllText(Journal).Trim())
    End Sub

End Class
