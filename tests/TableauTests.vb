Imports System.IO
Imports System.Reflection

Public Class TableauTests

    ''' <summary>
    ''' Every test shares the default Form1 and its FrmTableau; the constructor, run before each
    ''' test, loads the form and empties the grid.
    ''' </summary>
    Private ReadOnly Principale As Barcode.Form1 = Barcode.My.MyProject.Forms.Form1
    Private ReadOnly T As Barcode.Tableau

    Public Sub New()
        Principale.GetType().GetMethod("Form1_Load", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Principale, {Principale, EventArgs.Empty})
        T = Principale.FrmTableau
        T.DataGridViewCode.Rows.Clear()
    End Sub

    ''' <summary>
    ''' Adds one EAN 13 row per number given, the number going into the last column as the copy
    ''' count, then counts preview pages.
    ''' </summary>
    Private Function Pages(ParamArray Nombres() As Integer) As Integer
        T.DataGridViewCode.Rows.Clear()
        For Each Nombre As Integer In Nombres
            T.DataGridViewCode.Rows.Add("EAN 13", "123456789012", "", "", Nombre.ToString)
        Next
        Return ImpressionTests.Pages(T.pDoc)
    End Function

    Private Shared Function Donnee(ByVal Nom As String) As String
        ' The sample sheets are read from a data folder next to the test assembly.
        Return Path.Combine(Path.GetDirectoryName(GetType(TableauTests).Assembly.Location), "data", Nom)
    End Function

    <Theory>
    <InlineData("feuille.xlsx", "LancerImportExcel")>
    <InlineData("feuille.xls", "LancerImportExcel")>
    <InlineData("feuille.ods", "LancerImportOpenOffice")>
    Public Sub ImportLimiteA15LignesEnEssai(ByVal Fichier As String, ByVal Lancer As String)
        ' The path and Return answer the open dialog; Tab then Return presses a button other than
        ' the default in the next dialog, and the last Return answers one more.
        Dim Touches As New Clavier("type " & Donnee(Fichier), "key Return", "key Tab Return", "key Return")
        ' CallByName runs the public import named by the data, one for .xls and .xlsx and another
        ' for .ods, and the trial keeps 15 rows.
        CallByName(Principale, Lancer, CallType.Method)
        Assert.Equal(15, T.DataGridViewCode.RowCount)
        Assert.Equal("EAN 13", T.DataGridViewCode.Rows(0).Cells("Type").Value)
        Assert.Equal("400000000001", T.DataGridViewCode.Rows(0).Cells("Code").Value)
        Assert.Equal("Titre 15", T.DataGridViewCode.Rows(14).Cells("Titre").Value)
        Assert.Equal("1", T.DataGridViewCode.Rows(14).Cells("Nombre").Value)
    End Sub

    <Fact>
    Public Sub FeuilleTabEnregistreeEtRouverte()
        ' Three EAN 8 rows are saved as .tab through the save dialog; after the grid is cleared,
        ' OuvrirFichierTableau must restore codes, titles and counts.
        T.Show()
        For i As Integer = 1 To 3
            T.DataGridViewCode.Rows.Add("EAN 8", "765432" & i, "Titre " & i, "", i.ToString)
        Next
        Dim Chemin As String = Path.Combine(Path.GetTempPath(), "feuille-test.tab")
        File.Delete(Chemin)
        Dim Touches As New Clavier("type " & Chemin, "key Return")
        T.Enregistrer.PerformClick()
        T.DataGridViewCode.Rows.Clear()
        T.OuvrirFichierTableau(Chemin)
        Assert.Equal(3, T.DataGridViewCode.RowCount)
        Assert.Equal("7654322", T.DataGridViewCode.Rows(1).Cells("Code").Value)
        Assert.Equal("Titre 3", T.DataGridViewCode.Rows(2).Cells("Titre").Value)
        Assert.Equal("3", T.DataGridViewCode.Rows(2).Cells("Nombre").Value)
    End Sub

    <Fact>
    Public Sub SerieAvecZerosPrefixeEtSuffixe()
        Dim G As New Barcode.GenererSerie
        ' From 007 to 12 gives six codes; each keeps the three-digit width of the start and is
        ' wrapped in the prefix and suffix, from A007- to A012-.
        G.ComboFormat.Text = "EAN 128"
        G.TextBoxDe.Text = "007"
        G.TextBoxA.Text = "12"
        G.TextBoxPrefixe.Text = "A"
        G.TextBoxSuffixe.Text = "-"
        G.GetType().GetMethod("Button1_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(G, {G, EventArgs.Empty})
        Assert.Equal(6, T.DataGridViewCode.RowCount)
        Assert.Equal("A007-", T.DataGridViewCode.Rows(0).Cells("Code").Value)
        Assert.Equal("A012-", T.DataGridViewCode.Rows(5).Cells("Code").Value)
        Assert.Equal("EAN 128", T.DataGridViewCode.Rows(5).Cells("Type").Value)
    End Sub

    <Fact>
    Public Sub SerieLimiteeA15LignesEnEssai()
        Dim G As New Barcode.GenererSerie
        G.TextBoxDe.Text = "1"
        G.TextBoxA.Text = "20"
        ' 1 to 20 would give 20 rows; Tab Return answers the trial message and only 15 are kept.
        Dim Touches As New Clavier("key Tab Return")
        G.GetType().GetMethod("Button1_Click", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(G, {G, EventArgs.Empty})
        Assert.Equal(15, T.DataGridViewCode.RowCount)
    End Sub

    <Fact>
    Public Sub LigneChoisieAfficheeDansLaFenetre()
        T.Show()
        T.DataGridViewCode.Rows.Add("EAN 8", "7654321", "Titre 1", "", "1")
        T.DataGridViewCode.Rows.Add("EAN 13", "300000000001", "Titre 2", "Commentaire 2", "1")
        ' Button2 sends the selected row to the main window, which must show its type, code,
        ' drawing, title and comment.
        T.DataGridViewCode.CurrentCell = T.DataGridViewCode.Rows(1).Cells("Code")
        T.Button2.PerformClick()
        Assert.True(Principale.RadioButtonEAN13.Checked)
        Assert.Equal("300000000001", Principale.Combo_Code.Text)
        Assert.Equal(Principale.EAN13("300000000001"), Principale.RichTextBox1.Text)
        Assert.Equal("Titre 2", Principale.TxtTitre.Text)
        Assert.Equal("Commentaire 2", Principale.TxtCommentaire.Text)
    End Sub

    <Theory>
    <InlineData("400638133393", "1", "590123412345", False)>
    <InlineData("400638133386", "3", "871234567890", True)>
    Public Sub CodeReprisApresUnAutreAfficheSaCle(ByVal Repris As String, ByVal Cle As String, ByVal Tape As String, ByVal ParFichier As Boolean)
        ' The code is typed, replaced, picked back from the list, then replaced by a third;
        ' loading it again from a row or a .cba file must still show its own check digit.
        Principale.RadioButtonEAN13.Checked = True
        Principale.Combo_Code.Text = Repris
        Principale.Combo_Code.Text = "978020137962"
        Principale.Combo_Code.SelectedItem = Repris
        Principale.Combo_Code.Text = Tape
        If ParFichier Then
            Dim Chemin As String = Path.Combine(Path.GetTempPath(), "repris.cba")
            File.WriteAllText(Chemin, "EAN13|" & Repris & "|Premier|" & vbCrLf)
            Dim Touches As New Clavier("type " & Chemin, "key Return")
            Principale.OuvrirUneCourseToolStripMenuItem.PerformClick()
        Else
            T.Show()
            T.DataGridViewCode.Rows.Add("EAN 13", Repris, "Premier", "", "1")
            T.Button2.PerformClick()
        End If
        Assert.Equal(Cle, Principale.LabelCleControle.Text)
        Assert.Equal(Principale.EAN13(Repris), Principale.RichTextBox1.Text)
    End Sub

    <Fact>
    Public Sub ApercuDeLaFeuilleSelonLesNombres()
        ' One full page plus one label makes 2 pages, and a full page plus one more than a page
        ' makes 3.
        Dim ParPage As Integer = 1
        While Pages(ParPage + 1) = 1
            ParPage += 1
        End While
        Assert.Equal(2, Pages(ParPage, 1))
        Assert.Equal(3, Pages(ParPage, ParPage + 1))
        Pages(ParPage - 1)
        ' A row with only a type, and no code or count, must not add a page to a sheet that fits
        ' on one.
        T.DataGridViewCode.Rows.Add("EAN 13")
        Assert.Equal(1, ImpressionTests.Pages(T.pDoc))
    End Sub

    <Fact>
    Public Sub AjoutCopieLeTypeDeLaLigneDuDessus()
        T.Show()
        ' Each added row must take EAN 8, and the current cell must end on the last one.
        T.TYPECODECOURANT = "EAN 8"
        For i As Integer = 1 To 3
            T.BindingNavigatorAddNewItem.PerformClick()
        Next
        T.DataGridViewCode.EndEdit()
        For i As Integer = 0 To 2
            Assert.Equal("EAN 8", T.DataGridViewCode.Rows(i).Cells("Type").Value)
        Next
        Assert.Equal(2, T.DataGridViewCode.CurrentCell.RowIndex)
    End Sub

    <Fact>
    Public Sub AjoutEtDuplicationLimitesA15LignesEnEssai()
        T.Show()
        For i As Integer = 1 To 15
            T.DataGridViewCode.Rows.Add("EAN 13", i.ToString)
        Next
        ' With 15 rows already there, adding and duplicating are both refused, and each Tab Return
        ' answers one trial message.
        Dim Touches As New Clavier("key Tab Return", "key Tab Return")
        T.BindingNavigatorAddNewItem.PerformClick()
        T.ToolStripButton4.PerformClick()
        Assert.Equal(15, T.DataGridViewCode.RowCount)
    End Sub

End Class
