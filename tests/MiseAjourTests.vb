Imports System.IO

Public Class MiseAjourTests

    ''' <summary>
    ''' The update server must be listening locally on this port, serving the files kept under
    ''' stubs/update-server.
    ''' </summary>
    Private Const SERVEUR As String = "http://127.0.0.1:8765/"

    <Fact>
    Public Sub ConversionDesNumerosDeVersion()
        Dim F As New Barcode.Form1
        ' Spaces are trimmed, a comma counts as a decimal point, and an empty string gives 0.
        Assert.Equal(2.15F, F.ConvertNumerique(" 2.15 "))
        Assert.Equal(2.5F, F.ConvertNumerique("2,5"))
        Assert.Equal(3.0F, F.ConvertNumerique("3"))
        Assert.Equal(0F, F.ConvertNumerique(""))
    End Sub

    <Fact>
    Public Sub NouvelleVersionSeulementSiLeServeurEnAUnePlusRecente()
        Dim F As New Barcode.Form1
        ' At the starting version the server offers a newer one, at 1.20 it does not, and an
        ' unreachable port 1 gives False rather than an error.
        SaveSetting("gxname", "nor", "MAJ", SERVEUR)
        Assert.True(F.NouvelleVersionDisponible())
        F.VERSION_COURANTE = "1.20"
        Assert.False(F.NouvelleVersionDisponible())
        F.VERSION_COURANTE = "1.10"
        SaveSetting("gxname", "nor", "MAJ", "http://127.0.0.1:1/")
        Assert.False(F.NouvelleVersionDisponible())
    End Sub

    <Fact>
    Public Sub MiseAjourTelechargeLeFichierDuServeur()
        SaveSetting("gxname", "nor", "MAJ", SERVEUR)
        ' The download goes to MyDocuments under FICHIER_MAJ and must equal the served file byte
        ' for byte; Return answers the dialog shown at the end.
        Dim Fichier As String = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), Barcode.MiseAjour.FICHIER_MAJ)
        File.Delete(Fichier)
        Dim Touches As New Clavier("key Return")
        Dim M As New Barcode.MiseAjour
        M.ShowDialog()
        Assert.Equal(File.ReadAllBytes(Path.Combine("..", "..", "..", "..", "stubs", "update-server", Barcode.MiseAjour.FICHIER_MAJ)), File.ReadAllBytes(Fichier))
    End Sub

End Class
