''' <summary>
''' Checks the encoders of the shared main form. One test types an EAN 13 code into the window and
''' reads back the check digit, the drawn string and the type shown. The others call EAN13, the EAN
''' 8 and EAN 13 check-digit functions, Code128 and EAN128 directly, including the empty result each
''' gives for input it refuses.
''' </summary>
Public Class EncodeurTests

    ''' <summary>
    ''' The default instance is shared by every test here, so a type checked by one test is still
    ''' checked in the next.
    ''' </summary>
    Private ReadOnly F As Barcode.Form1 = Barcode.My.MyProject.Forms.Form1

    <Fact>
    Public Sub Ean13TapeDansLaFenetreAfficheCleEtCodeBarre()
        F.RadioButtonEAN13.Checked = True
        F.Combo_Code.Text = "123456789012"
        Assert.Equal("8", F.LabelCleControle.Text)
        Assert.Equal("1CDOFQR*ijabci+", F.RichTextBox1.Text)
        Assert.Equal("EAN 13", F.ToolStripTypeCode.Text)
    End Sub

    <Fact>
    Public Sub Ean13RefuseLongueurOuCaractere()
        Assert.Equal("", F.EAN13("12345678901"))
        Assert.Equal("", F.EAN13("12345678901A"))
    End Sub

    <Fact>
    Public Sub ClesDeControle()
        Assert.Equal("9", F.CleDeControleEAN8("2313213"))
        Assert.Equal("8", F.CleDeControleEAN13("123456789012"))
    End Sub

    <Fact>
    Public Sub Code128JeuBPuisJeuCPourLesChiffres()
        Assert.Equal(ChrW(204) & "AB" & ChrW(202) & ChrW(206), F.Code128("AB"))
        Assert.Equal(ChrW(205) & ",BXL" & ChrW(206), F.Code128("123456"))
        Assert.Equal(ChrW(204) & "AB" & ChrW(199) & ",B" & ChrW(202) & ChrW(206), F.Code128("AB1234"))
    End Sub

    <Fact>
    Public Sub Code128RefuseVideEtCaractereHorsJeu()
        Assert.Equal("", F.Code128(""))
        Assert.Equal("", F.Code128("café"))
    End Sub

    <Fact>
    Public Sub Ean128MetFnc1ApresLeDepart()
        Assert.Equal(ChrW(205) & ChrW(202) & ",9" & ChrW(206), F.EAN128("12"))
    End Sub

End Class
