''' <summary>
''' Builds a numbered series of barcode rows in the grid of Form1.FrmTableau from the values typed
''' on this form: a From/To range, a prefix, a suffix, a format and a copy count. Button1 clears the
''' grid and adds one row per number, each code being the prefix, the zero-padded number and the
''' suffix. Button3 and Button4 add no rows; they overwrite the Titre or Commentaire cells of rows
''' already in the grid. All three pad each number to the count of leading digits in the From box,
''' using CompterNbChiffres and CompleteZerosAGauche. The chosen format is shared with FrmTableau
''' through TYPECODECOURANT, which is read on load and written back on each selection change.
''' </summary>
Public Class GenererSerie
    Public LIGNES_CREEES As Boolean = False

    ''' <summary>
    ''' Fills the grid from scratch. Nothing is written if To is zero, if To is lower than From, or
    ''' if the user declines to clear the existing rows.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Dim ValeurDe As Integer
        Dim ValeurA As Integer = 0
        Dim i As Integer = 0
        Dim j As Integer = 0
        Dim sNb As String
        Dim Prefixe As String
        Dim Suffixe As String
        Dim sCode As String
        Dim iNbrChiffres As Integer
        Dim reponse As String
        Dim Format As String

        ' Val reads only the leading numeric part of the text, so an empty box gives 0. An empty
        ' To box therefore ends the routine silently at the next check.
        ValeurDe = Val(TextBoxDe.Text)
        ValeurA = Val(TextBoxA.Text)

        If ValeurA = 0 Then

            Exit Sub
        End If

        If ValeurA < ValeurDe Then
            MsgBox("Value 'To' must be greater than value 'From'")
            Exit Sub
        End If

        ' An empty copy-count control is reset to 1 so that every row gets a count.
        If ListNbCodeBarres.Text = "" Then
            ListNbCodeBarres.Value = 1
        End If

        Format = ComboFormat.Text
        sNb = Trim(ListNbCodeBarres.Value.ToString)
        Prefixe = TextBoxPrefixe.Text
        Suffixe = TextBoxSuffixe.Text
        If Form1.FrmTableau.DataGridViewCode.RowCount > 0 Then
            reponse = MessageBox.Show("Do you want to delete all rows? ", "Barcode Express", MessageBoxButtons.YesNo, MessageBoxIcon.Question, MessageBoxDefaultButton.Button1)
            ' The DialogResult is stored in a String, so No arrives as "7" and CDbl turns it back
            ' into a number for the comparison.
            If CDbl(reponse) = 7 Then
                Exit Sub
            End If

        End If
        ' Clearing first keeps the grid index of each new row equal to j, and the cell writes
        ' below depend on that.
        Form1.FrmTableau.DataGridViewCode.Rows.Clear()

        'compléter par des zéros à gauche pour atteindre 9 chiffres ou plus si besoin)
        iNbrChiffres = CompterNbChiffres(TextBoxDe.Text)

        ' With From "007" and To 10, the width is 3 and the codes run from prefix+007 to
        ' prefix+010. With From "7", the same range gives 7 to 10 with no padding.
        For i = ValeurDe To ValeurA
            Dim result As String
            'Version d'essai
            If Form1.Combo_Code.Tag = "0" Or Form1.STATUTLICENCE = 1 Then
                ' j counts the rows already added, so the 16th iteration (j = 15) shows the offer
                ' and stops, leaving 15 rows. Answering Yes (6) triggers the purchase menu item.
                If ((j > 14)) Then
                    reponse = MsgBox("The trial version is limited to 15 rows" & vbCrLf & "To remove this limitation, you must purchase the full version (unlimited number of rows)." & vbCrLf & "Do you want to buy the full version now?", vbYesNo, "Trial version")
                    If CDbl(reponse) = 6 Then
                        Form1.VersionComplèteToolStripMenuItem.PerformClick()
                    End If
                    Exit For
                End If
            End If


            ' Under this other Form1 state, the same 15-row cap applies when vval returns False,
            ' but the message comes from Tableau.Showmsgpi.
            If Form1.STATUTLICENCE = 3 AndAlso Form1.VCOMP = False Then
                If Form1.vval() = False Then 'version inscrite mais expirée
                    If ((j > 14)) Then
                        Tableau.Showmsgpi()
                        Exit For


                    End If
                End If
            End If

            result = CompleteZerosAGauche(Trim(i.ToString), iNbrChiffres)
            sCode = Prefixe + result + Suffixe
            ' Rows.Add appends an empty row at index j, and its Type, Code and Nombre cells are
            ' then set by column name.
            Form1.FrmTableau.DataGridViewCode.Rows.Add()
            Form1.FrmTableau.DataGridViewCode.Rows.Item(j).Cells.Item("Type").Value = Format
            Form1.FrmTableau.DataGridViewCode.Rows.Item(j).Cells.Item("Code").Value = sCode
            Form1.FrmTableau.DataGridViewCode.Rows.Item(j).Cells.Item("Nombre").Value = sNb

            j = j + 1
        Next

    End Sub
    ''' <summary>
    ''' Left-pads MaChaine with zeros up to nombredeChiffres characters and returns longer strings
    ''' unchanged. For example, ("12", 4) gives "0012" and ("12345", 4) gives "12345".
    ''' </summary>
    Public Function CompleteZerosAGauche(ByVal MaChaine As String, ByVal nombredeChiffres As Integer) As String
        'compléter avec 0 à gauche quand le nombre de chiffre est inférieur à nombredeChiffres

        Dim nbzeros As Integer
        Dim StrRetour As String

        nbzeros = nombredeChiffres - MaChaine.Length
        If nbzeros > 0 Then
            StrRetour = StrDup(nbzeros, "0") & MaChaine
        Else
            StrRetour = MaChaine
        End If
        CompleteZerosAGauche = StrRetour
    End Function
    ''' <summary>
    ''' Counts the digits at the start of MaChaine and stops at the first non-digit. "0042" gives 4,
    ''' "12a3" gives 2, and an empty string gives 0, which leaves the numbers unpadded.
    ''' </summary>
    Public Function CompterNbChiffres(ByVal MaChaine As String) As Integer
        Dim nb As Integer = 0
        Dim m As Integer
        For m = 1 To MaChaine.Length
            If Not (Mid$(MaChaine, m, 1) Like "[0-9]") Then
                Exit For
            Else
                nb = nb + 1
            End If
        Next m
        CompterNbChiffres = nb
    End Function

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Rewrites the Titre cell of existing rows, starting at row 0, and adds no rows; the grid must
    ''' already hold at least one row.
    ''' </summary>
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Dim ValeurDe As Integer
        Dim ValeurA As Integer
        Dim i As Integer
        Dim sNb As String
        Dim sTitre As String
        Dim j As Integer
        Dim bTableauVide As Boolean
        Dim Prefixe As String
        Dim Suffixe As String
        Dim Format As String
        Dim iNbrChiffres As Integer
        ValeurDe = Val(TextBoxDe.Text)
        ValeurA = Val(TextBoxA.Text)
        If ValeurA < ValeurDe Then
            MsgBox("Value 'To' must be greater than value 'From'")
            Exit Sub

        End If
        bTableauVide = (Form1.FrmTableau.DataGridViewCode.RowCount = 0)
        If bTableauVide Then
            MsgBox("Please generate the codes first")
            Exit Sub
        End If
        Format = ComboFormat.Text
        sNb = Trim(ListNbCodeBarres.Value.ToString)
        Prefixe = TextBoxPrefixe.Text
        Suffixe = TextBoxSuffixe.Text
        ' When To is not zero, row j receives the j-th number of the range. Once the range runs
        ' past the last grid row, Rows.Item throws and the catch ends the routine. Rows beyond the
        ' end of the range keep their old values.
        If ValeurA <> 0 Then
            'compléter par des zéros à gauche pour atteindre 9 chiffres ou plus si besoin)
            iNbrChiffres = CompterNbChiffres(TextBoxDe.Text)
            For i = ValeurDe To ValeurA
                Dim result As String
                result = CompleteZerosAGauche(Trim(i.ToString), iNbrChiffres)
                sTitre = Prefixe + result + Suffixe
                If Form1.FrmTableau.DataGridViewCode.RowCount = 0 Then Form1.FrmTableau.DataGridViewCode.Rows.Add()
                Try
                    ' An empty format, title or count leaves the matching existing cell as it is.
                    If Format.Length > 0 Then Form1.FrmTableau.DataGridViewCode.Rows.Item(j).Cells.Item("Type").Value = Format
                    If sTitre.Length > 0 Then Form1.FrmTableau.DataGridViewCode.Rows.Item(j).Cells.Item("Titre").Value = sTitre
                    If sNb.Length > 0 Then Form1.FrmTableau.DataGridViewCode.Rows.Item(j).Cells.Item("Nombre").Value = sNb
                    j = j + 1
                Catch ex As Exception
                    Exit Sub
                End Try

            Next
        Else
            If Form1.FrmTableau.DataGridViewCode.RowCount = 0 Then Exit Sub
            ' When To is zero, every existing row gets the same title, the prefix followed by the
            ' suffix, with no number. A failing row is skipped by the empty catch.
            For i = 0 To Form1.FrmTableau.DataGridViewCode.RowCount - 1
                sTitre = Prefixe + Suffixe
                Try
                    If Format.Length > 0 Then Form1.FrmTableau.DataGridViewCode.Rows.Item(j).Cells.Item("Type").Value = Format
                    If sTitre.Length > 0 Then Form1.FrmTableau.DataGridViewCode.Rows.Item(j).Cells.Item("Titre").Value = sTitre
                    If sNb.Length > 0 Then Form1.FrmTableau.DataGridViewCode.Rows.Item(j).Cells.Item("Nombre").Value = sNb
                    j = j + 1
                Catch ex As Exception

                End Try

            Next

        End If

    End Sub

    ''' <summary>
    ''' Works like Button3_Click but writes the Commentaire cell instead of Titre; the format and
    ''' copy count are overwritten the same way.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Dim ValeurDe As Integer
        Dim ValeurA As Integer
        Dim i As Integer
        Dim sNb As String
        Dim sCom As String
        Dim j As Integer
        Dim bTableauVide As Boolean
        Dim Prefixe As String
        Dim Suffixe As String
        Dim Format As String
        Dim iNbrChiffres As Integer
        Format = ComboFormat.Text

        sNb = Trim(ListNbCodeBarres.Value.ToString)
        ValeurDe = Val(TextBoxDe.Text)
        ValeurA = Val(TextBoxA.Text)
        If ValeurA < ValeurDe Then
            MsgBox("Value 'To' must be greater than value 'From'")
            Exit Sub

        End If
        bTableauVide = (Form1.FrmTableau.DataGridViewCode.RowCount = 0)
        If bTableauVide Then
            MsgBox("Please generate the codes first")
            Exit Sub
        End If

        Prefixe = TextBoxPrefixe.Text
        Suffixe = TextBoxSuffixe.Text
        ' From 0 to 5 over a 3-row grid, rows 0 to 2 get the numbers 0, 1 and 2, and the write for
        ' 3 throws and ends the loop.
        If ValeurA <> 0 Then
            'compléter par des zéros à gauche pour atteindre 9 chiffres ou plus si besoin)
            iNbrChiffres = CompterNbChiffres(TextBoxDe.Text)
            For i = ValeurDe To ValeurA
                Dim result As String
                result = CompleteZerosAGauche(Trim(i.ToString), iNbrChiffres)
                sCom = Prefixe + result + Suffixe
                Try

                    If Format.Length > 0 Then Form1.FrmTableau.DataGridViewCode.Rows.Item(j).Cells.Item("Type").Value = Format
                    If sCom.Length > 0 Then Form1.FrmTableau.DataGridViewCode.Rows.Item(j).Cells.Item("Commentaire").Value = sCom
                    If sNb.Length > 0 Then Form1.FrmTableau.DataGridViewCode.Rows.Item(j).Cells.Item("Nombre").Value = sNb
                    j = j + 1
                Catch ex As Exception
                    Exit Sub
                End Try

            Next
        Else
            ' Every row gets the same comment, the prefix followed by the suffix.
            If Form1.FrmTableau.DataGridViewCode.RowCount = 0 Then Exit Sub

            For i = 0 To Form1.FrmTableau.DataGridViewCode.RowCount - 1

                sCom = Prefixe + Suffixe
                Try
                    If Format.Length > 0 Then Form1.FrmTableau.DataGridViewCode.Rows.Item(j).Cells.Item("Type").Value = Format
                    If sCom.Length > 0 Then Form1.FrmTableau.DataGridViewCode.Rows.Item(j).Cells.Item("Commentaire").Value = sCom
                    If sNb.Length > 0 Then Form1.FrmTableau.DataGridViewCode.Rows.Item(j).Cells.Item("Nombre").Value = sNb
                    j = j + 1
                Catch ex As Exception

                End Try

            Next
        End If

    End Sub

    ''' <summary>
    ''' Starts the format combo on the type that FrmTableau currently uses.
    ''' </summary>
    Private Sub GenererSerie_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ComboFormat.Text = Form1.FrmTableau.TYPECODECOURANT

    End Sub

    ''' <summary>
    ''' Lets control keys such as Backspace through (codes below 32) and accepts only the digits 0
    ''' to 9 (codes 48 to 57). Any other key is discarded by setting Handled.
    ''' </summary>
    Private Sub TextBoxDe_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxDe.KeyPress

        If Asc(e.KeyChar) < 32 Then
            e.Handled = False
        Else
            ' entrée numérique uniquement
            If Asc(e.KeyChar) > 47 And Asc(e.KeyChar) < 58 Then
                e.Handled = False
            Else
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub TextBoxDe_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxDe.TextChanged

    End Sub

    ''' <summary>
    ''' Applies the same digit-only filter as TextBoxDe_KeyPress, for the To box.
    ''' </summary>
    Private Sub TextBoxA_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles TextBoxA.KeyPress

        If Asc(e.KeyChar) < 32 Then
            e.Handled = False
        Else
            ' entrée numérique uniquement
            If Asc(e.KeyChar) > 47 And Asc(e.KeyChar) < 58 Then
                e.Handled = False
            Else
                e.Handled = True
            End If

        End If
    End Sub

    Private Sub TextBoxA_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxA.TextChanged

    End Sub

    ''' <summary>
    ''' Writes the chosen format back to FrmTableau, which is where GenererSerie_Load reads it the
    ''' next time the form loads.
    ''' </summary>
    Private Sub ComboFormat_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ComboFormat.SelectedIndexChanged
        Form1.FrmTableau.TYPECODECOURANT = ComboFormat.Text
    End Sub

    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        ' Opens the GenererCodes topic of the compiled help file.
        Help.ShowHelp(Me, "BarcodeExpressHelp.chm", HelpNavigator.Topic, "html/GenererCodes.htm")
    End Sub


    Private Sub TextBoxPrefixe_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TextBoxPrefixe.TextChanged

    End Sub
End Class
