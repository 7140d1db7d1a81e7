Imports System.Drawing.Printing
Imports System.Reflection

Public Class ImpressionTests

    ''' <summary>
    ''' Printing through a PreviewPrintController runs the document's page events without any
    ''' output, so the count of preview pages equals the number of pages that would print.
    ''' </summary>
    Friend Shared Function Pages(ByVal Document As PrintDocument) As Integer
        Dim Apercu As New PreviewPrintController
        Document.PrintController = Apercu
        Document.Print()
        Return Apercu.GetPreviewPageInfo().Length
    End Function

    Private Shared Function Pages(ByVal F As Barcode.Form1, ByVal Copies As Integer) As Integer
        ' Sets how many copies Form1 prints, then counts its pages.
        F.NBCODE_BARRES = Copies
        Return Pages(F.pDoc)
    End Function

    Private Shared Function Travaux() As Integer
        ' Counts the jobs that lpstat lists in all states, completed ones included, one per line;
        ' an empty output gives 0.
        Dim Lpstat As Process = Process.Start(New ProcessStartInfo("lpstat", "-W all -o") With {.RedirectStandardOutput = True, .UseShellExecute = False})
        Dim Liste As String = Lpstat.StandardOutput.ReadToEnd()
        Lpstat.WaitForExit()
        Return Liste.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Length
    End Function

    Private Shared Function Reglee(ByVal F As Barcode.Form1) As Barcode.Form1
        F.GetType().GetMethod("Init_Reglages", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F, Nothing)
        Return F
    End Function

    Private Shared Function AvecCode() As Barcode.Form1
        Dim F As Barcode.Form1 = Reglee(New Barcode.Form1)
        F.RadioButtonEAN13.Checked = True
        F.Combo_Code.Text = "123456789012"
        Return F
    End Function

    <Fact>
    Public Sub ImpressionApresApercuAtteintLImprimante()
        Dim F As Barcode.Form1 = AvecCode()
        ' Tableau comes from the default Form1 after Init_Reglages, while F is a separate
        ' instance; both print once after a preview, so two new jobs are expected.
        Dim T As Barcode.Tableau = Reglee(Barcode.My.MyProject.Forms.Form1).FrmTableau
        T.DataGridViewCode.Rows.Add("EAN 13", "123456789012", "", "", "1")
        Dim Avant As Integer = Travaux()
        Pages(F, 1)
        F.impression()
        Pages(T.pDoc)
        T.Show()
        T.Button6.PerformClick()
        Assert.Equal(Avant + 2, Travaux())
    End Sub

    <Fact>
    Public Sub LeNombreDeLaCaseEstCeluiImprime()
        SaveSetting("gxname", "nor", "NBCB", "33")
        Dim F As Barcode.Form1 = AvecCode()
        F.Show()
        ' UpButton commits 33 + 1 = 34; the 7 typed into the inner TextBox is not committed yet,
        ' and impression must still print 7 copies.
        F.ListNbCodeBarres.UpButton()
        Assert.Equal(34, F.NBCODE_BARRES)
        F.ListNbCodeBarres.Controls.OfType(Of TextBox)().First().Text = "7"
        F.impression()
        Assert.Equal(7, F.NBCODE_BARRES)
        F.Hide()
    End Sub

    <Fact>
    Public Sub ColonnesEtLignesSelonLaPage()
        Dim F As New Barcode.Form1
        ' A label wider or taller than the page still gives one column or row, never zero.
        Assert.Equal(4, F.CalculNbColonnes(33.1, 100, 185, 210))
        Assert.Equal(1, F.CalculNbColonnes(33.1, 100, 900, 210))
        Assert.Equal(8, F.CalculNbLignes(75, 128, 297))
        Assert.Equal(1, F.CalculNbLignes(75, 2000, 297))
    End Sub

    <Fact>
    Public Sub PasVerticalSelonEspaceEtTexteDessous()
        Dim F As New Barcode.Form1
        Dim Police As New System.Drawing.Font("Arial", 24)
        F.ESPACE_ENTRE_CADRES = 0
        F.RadioButtonEAN13.Checked = True
        Dim Pas As Single = F.calcul_Pas_y(Police, 1, 1.3, 1, 14)
        ' Raising ESPACE_ENTRE_CADRES from 0 to 50 adds 25 to the step, and Code 128 adds a
        ' further 16.
        F.ESPACE_ENTRE_CADRES = 50
        Assert.Equal(Pas + 25, F.calcul_Pas_y(Police, 1, 1.3, 1, 14), 3)
        F.RadioButtonCode128.Checked = True
        Assert.Equal(Pas + 25 + 16, F.calcul_Pas_y(Police, 1, 1.3, 1, 14), 3)
    End Sub

    <Fact>
    Public Sub SautsDePageSansPageBlanche()
        Dim F As Barcode.Form1 = AvecCode()
        Dim ParPage As Integer = 0
        ' Adds copies until a second page appears, to find how many fit on one page; twice that
        ' must fill exactly two pages with no blank third, and one more must start a third.
        While Pages(F, ParPage + 1) = 1
            ParPage += 1
        End While
        Assert.True(ParPage > 1)
        Assert.Equal(2, Pages(F, 2 * ParPage))
        Assert.Equal(3, Pages(F, 2 * ParPage + 1))
    End Sub

End Class
