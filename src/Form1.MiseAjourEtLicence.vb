' Handles this form's menu and toolbar clicks for help topics, the settings dialog and contact,
' and adds an update check and a licence check. The update check downloads version.txt from the
' update folder, turns it and VERSION_COURANTE into numbers with ConvertNumerique, and offers the
' update dialog when the remote number is greater. The licence check, clein, reads a record from a
' file under the user's AppData folder and compares it with a number derived from the DFC setting;
' vval must also pass.
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.Security.Cryptography
Imports System.Math
Imports System.IO.Ports
Imports System.Threading.Thread
Imports System.Resources
Imports System.Net
Partial Public Class Form1
    Inherits System.Windows.Forms.Form


    Private Sub DemandeDévoluationsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DemandeDévoluationsToolStripMenuItem.Click

        Contact()
    End Sub

    Private Sub ToolStripButton12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton12.Click
        Help.ShowHelp(Me, "BarcodeExpressHelp.chm", HelpNavigator.Topic, "html/PriseEnMainRapide.htm")
    End Sub

    Private Sub ToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem9.Click
        Help.ShowHelp(Me, "BarcodeExpressHelp.chm", HelpNavigator.TableOfContents)
    End Sub

    Private Sub ToolStripNewVersionDispo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripNewVersionDispo.Click
        Dim r As DialogResult
        ' The version file is downloaded before any question is asked, and the click does nothing
        ' visible unless the remote version is strictly greater.
        If NouvelleVersionDisponible() Then
            r = MessageBox.Show("A newer version of the software is available" + vbCrLf + "Do you want to download it now?", "Download the latest version", MessageBoxButtons.YesNo, MessageBoxIcon.Information, MessageBoxDefaultButton.Button2)
            If r = Windows.Forms.DialogResult.Yes Then
                MiseAjour.ShowDialog()
            End If
        End If
    End Sub

    Public Function NouvelleVersionDisponible() As Boolean
        Dim LaVersionLaPlusRecente As String
        Dim nouvelleVersion As Boolean = False
        Dim reseauDisponible As Boolean = My.Computer.Network.IsAvailable
        ' With no network the function returns the Boolean default, False, and no download is
        ' attempted.
        If reseauDisponible = False Then
            Exit Function
        End If
        Dim fVersionLaPluRecente As Single
        Dim fversionCourante As Single
        fVersionLaPluRecente = 0
        fversionCourante = 0
        ' If the download fails, the result is "", Val gives 0, and that cannot exceed a positive
        ' current version.
        LaVersionLaPlusRecente = LireDerniereVersion()
        fVersionLaPluRecente = ConvertNumerique(LaVersionLaPlusRecente)
        fversionCourante = ConvertNumerique(VERSION_COURANTE)
        If fVersionLaPluRecente > fversionCourante Then
            nouvelleVersion = True
        End If
        Return nouvelleVersion
    End Function

    Public Function LireDerniereVersion() As String

        Dim sRet As String = ""
        Try
            Dim wc As New WebClient()

            Dim adresse As String
            Dim contenu As String
            ' The file name is appended directly, so the configured address must end with a slash.
            adresse = AdresseMiseAjour() & "version.txt"
            ' Any download error, such as an unreachable server or a missing file, is swallowed by
            ' the empty Catch, leaving sRet as "".
            contenu = wc.DownloadString(adresse)
            If contenu <> "" Then
                sRet = contenu
            End If

        Catch ex As Exception
        End Try
        Return sRet
    End Function

    ''' <summary>
    ''' Folder of the update server that holds version.txt and the update file; the MAJ setting
    ''' points it elsewhere.
    ''' </summary>
    Public Function AdresseMiseAjour() As String
        Return GetSetting("gxname", "nor", "MAJ", "https://www.editeur-logiciel.example/lanc/barcode/")
    End Function

    ''' <summary>
    ''' Accepts a dot or a comma as the decimal separator. For example, "2.15" becomes "2,15", so s1
    ''' is "2" and s2 is "15", which gives 2 + 15/100 = 2.15. Versions therefore compare as
    ''' decimals, so "2.5" ranks above "2.15".
    ''' </summary>
    Public Function ConvertNumerique(ByVal st As String) As Single
        ConvertNumerique = 0
        Try

            st = Trim(st)
            st = st.Replace(".", ",")
            If st.Contains(",") = False Then
                ConvertNumerique = Val(st)
                GoTo fin
            End If
            Dim position As Integer
            Dim s1, s2 As String
            position = InStr(st, ",")
            s1 = Mid(st, 1, position - 1)
            s2 = Mid(st, position + 1, st.Length)
            ConvertNumerique = Val(s1)
            ' This compares a string with a number. If s2 is not numeric, the conversion throws,
            ' and the Catch keeps Val(s1). A value of "2,0" also stays 2.
            If s2 > 0 Then
                ' Dividing by 10 to the length of s2 keeps leading zeros, so "05" adds 0.05 and
                ' not 0.5.
                ConvertNumerique = Val(s1) + (Val(s2) / (10 ^ (s2.Length)))
            End If
        Catch ex As Exception
        End Try
fin:
    End Function

    Public Function clein() As Boolean
        Dim valide As Boolean = False
        Dim numeroFichier As Short
        Dim dossier, dossierAppData, cheminFichier As String
        Dim attendu As Double
        Dim donnee As String = ""
        Dim reglage As String
        numeroFichier = FreeFile()
        dossierAppData = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData)
        dossier = dossierAppData + "\System"
        cheminFichier = dossier + "\dtext.ipm"

        FileOpen(numeroFichier, cheminFichier, OpenMode.Random, OpenAccess.Default, OpenShare.Default, 15)
        ' Record 4 is read only when the file has data. Otherwise donnee stays "", Val gives 0,
        ' and that never matches, because attendu is at least 29501687.
        If EOF(numeroFichier) = False Then FileGet(numeroFichier, donnee, 4)
        FileClose({numeroFichier})
        ' With the default "0", Cos gives 1 and Sin gives 0, so attendu = 1000000 + 0 + 29501687 =
        ' 30501687.
        reglage = GetSetting("gxname", "nor", "DFC", "0")
        attendu = Abs(Int(Cos(Val(reglage)) * 1000000)) + Abs(Int(Sin(Val(reglage)) * 1000000)) + 29501687
        If Val(donnee) = attendu Then
            If vval() Then
                valide = True
            End If
        End If
        Return valide
    End Function

    ''' <summary>
    ''' Registered version still valid: no PIR mark is stored (the registration dialog's reset
    ''' deletes it).
    ''' </summary>
    Public Function vval() As Boolean
        Return GetSetting("gxname", "nor", "PIR", "") = ""
    End Function

    ''' <summary>
    ''' Reader of the program's hidden strings; it hands its argument back as given.
    ''' </summary>
    Public Function ScreenYi(ByVal s As String) As String
        Return s
    End Function

    Private Sub RichTextBox1_TextChanged(sender As System.Object, e As System.EventArgs) Handles RichTextBox1.TextChanged

    End Sub

    Private Sub PlanchesPrédéfiniesToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles PlanchesPrédéfiniesToolStripMenuItem.Click
        ' The tab must be selected before ShowDialog, because the modal call blocks until the
        ' dialog closes.
        Reglages.TabControl1.SelectTab(2)
        Reglages.ShowDialog()
    End Sub

    Private Sub ThèmeToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs)

    End Sub

    Private Sub FAQToolStripMenuItem_Click(sender As System.Object, e As System.EventArgs) Handles FAQToolStripMenuItem.Click
        Help.ShowHelp(Me, "BarcodeExpressHelp.chm", HelpNavigator.Topic, "html/FAQ.htm")
    End Sub

    Private Sub Button9_Click(sender As System.Object, e As System.EventArgs)

        STATUTLICENCE = 3


        DVINE = True

        VCOMP = False

        secondniveau(0)
    End Sub


End Class
