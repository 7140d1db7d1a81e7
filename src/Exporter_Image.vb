' Renders the main form's rich text box content as an image and saves it in the format picked in
' the combo box. The Load handler restores the last format and DPI from the application's stored
' settings. The save button then asks for a file name, draws the text on a white bitmap sized from
' the box, writes the file, and stores the folder, format and DPI for the next session. The
' remaining buttons close the dialog or open its help topic.
Imports System.Drawing.Imaging
Imports System.IO
Imports System.Drawing.Text

Public Class Exporter_Image

    Private Sub Button2_Click(sender As Object, e As EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click

        Dim reponse As DialogResult
        Dim Rep_depart, NomFichier, format As String

        format = ComboFormat.Text

        'Attribue un dossier par défaut pour la fenêtre d'enregistrement de fichier
        Dim mesimages = Environment.GetFolderPath(Environment.SpecialFolder.MyPictures)
        ' When no folder has been stored yet, My Pictures is used. The folder is written back
        ' under the same key once the user confirms a file.
        Rep_depart = GetSetting("gxname", "nor", "CHIM", mesimages) 'répertoire par défaut

        'RESOLUTION image
        Dim reso As Integer = CInt(NumericUpDownDPI.Value)

        'Attribut les parametres de la fenetre sauvegarder sous
        With SaveFileDialog1
            .InitialDirectory = Rep_depart
            .Filter = "Image (*." & format & " )|*." & format
            .FilterIndex = 2
            .Title = "Save as..."

            'récupère le nom du document s'il a déjà était enregistré
            .FileName = Form1.RichTextBox1.Tag

            'renvoie dans reponse la reponse de l'utilisateur
            reponse = .ShowDialog
        End With

        If reponse = System.Windows.Forms.DialogResult.OK Then

            NomFichier = SaveFileDialog1.FileName

            Try

                ' The folder is stored before any drawing, so the next dialog opens there even if
                ' rendering fails.
                SaveSetting("gxname", "nor", "CHIM", System.IO.Path.GetDirectoryName(SaveFileDialog1.FileName))

                Dim espace As String = ""
                ' The text is prefixed with four spaces for EAN-8 or two for EAN-13. If neither
                ' option is checked on the main form, the text gets no prefix.
                If Form1.RadioButtonEAN8.Checked = True Then espace = "    "
                If Form1.RadioButtonEAN13.Checked = True Then espace = "  "

                Dim texte As String = espace & Form1.RichTextBox1.Text

                Dim COULEUR_FOND As Color
                Dim COULEUR_TEXTE As Color

                Dim Police As String
                Dim TaillePolice As Integer
                Dim hauteur, Longueur As Integer, hauteurEcran, largeurEcran As Integer


                COULEUR_TEXTE = Color.Black
                COULEUR_FOND = Color.White

                Police = Form1.RichTextBox1.Font.Name
                ' TaillePolice is an Integer, so a fractional font size is rounded to whole points.
                TaillePolice = Form1.RichTextBox1.Font.Size
                hauteurEcran = Form1.RichTextBox1.Height
                largeurEcran = Form1.RichTextBox1.Width

                'Image Base
                hauteur = Int(hauteurEcran * reso / 96)
                ' Pixel size is scaled from 96 DPI. For example, a box 400 pixels wide exported at
                ' 300 DPI gives Int(400*300/96) = 1250 pixels.
                Longueur = Int(largeurEcran * reso / 96)
                Dim img As New Bitmap(Longueur, hauteur)
                ' Storing the DPI lets the image cover the same physical size as the box does at
                ' 96 DPI.
                img.SetResolution(reso, reso)

                Dim grap As Graphics = Graphics.FromImage(img)
                Dim typo As New Font(Police, TaillePolice)
                Dim point As New PointF(5, 5)

                Dim TheBrush As Brush = New SolidBrush(Color.FromArgb(Form1.COULEUR_CODE_BARRE))
                Dim TheBrush_B As Brush = New SolidBrush(COULEUR_FOND)

                ' A new bitmap starts fully transparent, so the white fill must come before
                ' drawing the text.
                grap.FillRectangle(TheBrush_B, 0, 0, Longueur, hauteur)

                grap.TextRenderingHint = TextRenderingHint.AntiAlias
                grap.DrawString(texte, typo, TheBrush, point)

                'enregistrement
                Select Case format
                    Case "png"
                        img.Save(NomFichier, System.Drawing.Imaging.ImageFormat.Png)

                    Case "bmp"
                        img.Save(NomFichier, System.Drawing.Imaging.ImageFormat.Bmp)

                    Case "gif"
                        img.Save(NomFichier, System.Drawing.Imaging.ImageFormat.Gif)

                    Case "jpg"
                        img.Save(NomFichier, System.Drawing.Imaging.ImageFormat.Jpeg)

                    Case "tiff"
                        img.Save(NomFichier, System.Drawing.Imaging.ImageFormat.Tiff)

                End Select
                grap.Dispose() : img.Dispose() : typo.Dispose() : TheBrush.Dispose() : TheBrush_B.Dispose()

                ' These keys are read back by the Load handler.
                SaveSetting("gxname", "nor", "FIM", format)
                SaveSetting("gxname", "nor", "RESI", Trim(reso.ToString))

                MsgBox("image saved successfully", MsgBoxStyle.Information)

                If CheckBoxOuvrirDossier.Checked = True Then
                    ' The /select switch opens an Explorer window with the saved file highlighted.
                    Process.Start("explorer.exe", " /n, /select,""" & System.IO.Path.GetFullPath(NomFichier) & """")
                End If

            Catch ex As Exception
                ' Any failure only shows its message, and the form still closes afterwards.
                MsgBox(ex.Message)
            End Try

            Me.Close()

        End If

    End Sub

    Private Sub Exporter_Image_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ComboFormat.SelectedItem = GetSetting("gxname", "nor", "FIM", "png")
        ' The stored string is converted implicitly to the control's Decimal value.
        NumericUpDownDPI.Value = GetSetting("gxname", "nor", "RESI", "96") 'RESOLUTION image

    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs) Handles Button4.Click
        Help.ShowHelp(Me, "BarcodeExpressHelp.chm", HelpNavigator.Topic, "html/CreerImage.htm")
    End Sub

End Class
