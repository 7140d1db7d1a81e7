Imports System.Reflection

Public Class ReglagesTests

    ''' <summary>
    ''' Arguments are passed as given, so handlers get a sender and EventArgs and plain methods get
    ''' none.
    ''' </summary>
    Private Shared Sub Appeler(ByVal Cible As Object, ByVal Nom As String, ParamArray Arguments() As Object)
        Cible.GetType().GetMethod(Nom, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(Cible, Arguments)
    End Sub

    ''' <summary>
    ''' xUnit builds a new instance for each test, so Init_Reglages runs on the default Form1 before
    ''' every test.
    ''' </summary>
    Public Sub New()
        Appeler(Barcode.My.MyProject.Forms.Form1, "Init_Reglages")
    End Sub

    <Fact>
    Public Sub ChangementCentimetresPoucesEtRetour()
        Dim R As New Barcode.Reglages
        Appeler(R, "Reglages_Load", R, EventArgs.Empty)
        R.RBcm.Checked = True
        ' 21 cm in inches is 21 / 2.54 ≈ 8.2677, and switching back must give 21 again to three
        ' decimals; the label width's maximum follows the page width's.
        R.ListLargeurPage.Value = 21
        R.RbInches.Checked = True
        Assert.True(Barcode.My.MyProject.Forms.Form1.INCHES)
        Assert.Equal(8.2677, CDbl(R.ListLargeurPage.Value), 3)
        Assert.Equal(R.ListLargeurPage.Maximum, R.NumericLargeurEtiquette.Maximum)
        R.RBcm.Checked = True
        Assert.False(Barcode.My.MyProject.Forms.Form1.INCHES)
        Assert.Equal(21.0, CDbl(R.ListLargeurPage.Value), 3)
    End Sub

    <Fact>
    Public Sub PlancheA4TroisSurSeptGardeeEtReluAuDemarrage()
        Dim R As New Barcode.Reglages
        Appeler(R, "Reglages_Load", R, EventArgs.Empty)
        R.RBcm.Checked = True
        R.RadioButtonA4.Checked = True
        R.RdButton_3x7_A4.Checked = True
        ' The A4 3x7 sheet is saved as PLA 3x7 and gives 21 labels; a new Form1 reading the
        ' settings must get 3 columns, 21 labels, a 21 cm page and no frame.
        Appeler(R, "ButtonAppliquerReglages_Click", R, EventArgs.Empty)
        Appeler(R, "Appliquer_Changements")
        Assert.Equal("3x7", GetSetting("gxname", "nor", "PLA", ""))
        Assert.Equal(21, Barcode.My.MyProject.Forms.Form1.NBCODE_BARRES)

        Dim F As New Barcode.Form1
        Appeler(F, "Init_Reglages")
        Assert.Equal(3, F.NBCOLONNES)
        Assert.Equal(21, F.NBCODE_BARRES)
        Assert.Equal(21.0, CDbl(F.LARGEUR_PAGE), 3)
        Assert.False(F.CADRE_AUTOUR = "1")
    End Sub

    <Fact>
    Public Sub ApercuDuReglageAvecUnCodeAuHasard()
        Dim F As Barcode.Form1 = Barcode.My.MyProject.Forms.Form1
        F.RadioButtonCode128.Checked = True
        F.Combo_Code.Text = "AB"
        F.RichTextBox1.Text = ""
        Dim Dessine As String = Nothing
        ' The preview is modal, so its Shown handler records the drawing and closes it; afterwards
        ' the user's code AB and the empty drawing must be restored.
        AddHandler F.pPreview.Shown, Sub()
                                         Dessine = F.RichTextBox1.Text
                                         F.pPreview.Close()
                                     End Sub
        Dim R As New Barcode.Reglages
        Appeler(R, "Reglages_Load", R, EventArgs.Empty)
        Appeler(R, "Button3_Click_2", R, EventArgs.Empty)
        Assert.True(Dessine.Length > 1)
        Assert.Equal("AB", F.Combo_Code.Text)
        Assert.Equal("", F.RichTextBox1.Text)
    End Sub

End Class
