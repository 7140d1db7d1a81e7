Imports System.Reflection

Public Class FenetreTests

    Private Shared Sub Appeler(ByVal F As Barcode.Form1, ByVal Nom As String, ByVal e As Object)
        GetType(Barcode.Form1).GetMethod(Nom, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(F, {F, e})
    End Sub

    <Fact>
    Public Sub DemarrageLitReglagesCodesRecentsEtEtatEssai()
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
        Assert.Equal(0, F.STATUTLICENCE)
        Assert.Equal("0", F.Combo_Code.Tag)
        Assert.Contains("Trial", F.Text)
        SaveSetting("gxname", "nor", "MTI", "")
    End Sub

    <Fact>
    Public Sub ChangerDeTypeAjusteLongueurEtGardeLeType()
        Dim F As New Barcode.Form1
        Appeler(F, "Form1_Load", EventArgs.Empty)
        F.RadioButtonCode128.Checked = True
        Assert.Equal(40, F.Combo_Code.MaxLength)
        F.Combo_Code.Text = "AB123456789"
        F.RadioButtonEAN8.Checked = True
        Assert.Equal(7, F.Combo_Code.MaxLength)
        Assert.Equal("1234567", F.Combo_Code.Text)
        Assert.Equal(F.EAN8("1234567"), F.RichTextBox1.Text)
        Assert.Equal("1", GetSetting("gxname", "nor", "TYC", ""))
    End Sub

    <Fact>
    Public Sub FiltreAzertyPourLesEanSeulement()
        Dim F As New Barcode.Form1
        F.NBENVOI = 1
        F.RadioButtonEAN13.Checked = True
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
    Public Sub AchatOuvreLaPageDeCommande()
        Dim Journal As String = IO.Path.Combine(IO.Path.GetTempPath(), "navigateur.log")
        Dim Navigateur As String = IO.Path.Combine(IO.Path.GetTempPath(), "navigateur.sh")
        IO.File.Delete(Journal)
        IO.File.WriteAllText(Navigateur, "#!/bin/sh" & vbLf & "echo ""$1"" > " & Journal & ".tmp && mv " & Journal & ".tmp " & Journal & vbLf)
        Process.Start("chmod", "+x " & Navigateur).WaitForExit()
        Environment.SetEnvironmentVariable("BROWSER", Navigateur)
        Dim F As New Barcode.Form1
        F.VersionComplèteToolStripMenuItem.PerformClick()
        For i As Integer = 1 To 100
            If IO.File.Exists(Journal) Then Exit For
            Threading.Thread.Sleep(100)
        Next
        Assert.Equal("https://www.barcode-vendor.example/BarcodeExpress.html", IO.File.ReadAllText(Journal).Trim())
    End Sub

End Class
