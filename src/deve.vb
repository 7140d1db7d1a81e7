' Registration dialog. On load it shows a request key derived from a stored serial. On confirm it
' checks the typed unlock code against an arithmetic function of that key. A matching code writes
' a five-record random-access file under the user's application data folder and switches Form1
' into its licensed state, while a special reset code deletes a saved setting and ends the
' process. Closing the form copies both text boxes back into Form1.
Option Strict Off
Option Explicit On
Friend Class deve
	
	Private Sub Command5_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles Command5.Click
		Close()
	End Sub


    ''' <summary>
    ''' FormClosed fires however the form is closed, including after a rejected code, so Form1
    ''' receives whatever text was last entered.
    ''' </summary>
    Private Sub deve_FormClosed(sender As Object, e As FormClosedEventArgs) Handles MyBase.FormClosed
        Form1.AC = Cle1.Text
        Form1.AR = cle2.Text
    End Sub



    Private Sub deve_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load
        Dim numeroseriereel As Double
        ' A missing setting yields "0", and the returned string is implicitly converted to Double,
        ' which Option Strict Off permits.
        numeroseriereel = GetSetting("gxname", "nor", "DFC", "0")

        ' The trailing "A" does not affect the check because Val stops at the first non-numeric
        ' character.
        Cle1.Text = Math.Abs(Int(Math.Cos(numeroseriereel) * 1000000000)) + 4138003975.0# & "A"

    End Sub
    Private Sub Command1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Command1.Click


        Dim num As Double
        Dim temp As Double
        Dim mdp As String
        Dim nata As Integer
        Dim NA As String
        Dim rr, d1, d2, d3, d4 As String

        rr = vbCrLf

        ' Val reads only the leading number, so text that does not start with digits becomes 0.
        num = CDbl(Val(Cle1.Text))
        temp = CDbl(Val(cle2.Text))


        Dim x_slice As Double
        Dim code_enregist As String

        If cle2.Text = "Reinitialisation-999" Then
            Try
                DeleteSetting("gxname", "nor", "PIR")
                ' DVINE is reset before End terminates the process, so the Close below is reached
                ' only if the delete throws and the exception is swallowed.
                Form1.DVINE = False
                End
            Catch excep As Exception

            End Try
            Me.Close()
            Exit Sub
        End If


        ' This is an exact Double comparison, so the unlock code must be the whole number this
        ' expression produces.
        If temp = CDbl(Int(num / 5.7 + num / 3.3)) + 485327183 Then


            mdp = GetSetting("gxname", "nor", "DFC", "0")

            ' mdp is converted implicitly to Double for Cos and Sin, and each absolute term lies
            ' between 0 and 1000000.
            x_slice = Math.Abs(Int(Math.Cos(mdp) * 1000000)) + Math.Abs(Int(Math.Sin(mdp) * 1000000)) + 29501687
            code_enregist = CStr(x_slice)
            Dim dossiersystem As String
            dossiersystem = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) + "\" + "System"

            NA = dossiersystem + Form1.ScreenYi("RWkXvq._cd")

            nata = FreeFile()
            ' Each record is limited to 15 bytes, and string records are stored with a length
            ' prefix.
            FileOpen(nata, NA, OpenMode.Random, OpenAccess.Default, OpenShare.Default, 15)

            ' Random filler values occupy records 1, 2, 3 and 5 around the derived value in record
            ' 4.
            d1 = Int(1000000 * Rnd() + 24878753)
            d2 = Int(50000111 * Rnd() + 10000453)
            d3 = Int(1000000 * Rnd() + 24500443)
            d4 = Int(7455000 * Rnd() + 20002453)


            FilePut(nata, d1, 1)
            FilePut(nata, d2, 2)
            FilePut(nata, d3, 3)
            FilePut(nata, code_enregist, 4)
            FilePut(nata, d4, 5)


            FileClose(nata)
            Form1.Combo_Code.Tag = "1"
            Form1.Text = "Barcode Express - Full Version"
            Form1.DévérToolStripMenuItem.Enabled = False
            Form1.STATUTLICENCE = 3

            MsgBox(" Registration completed successfully!" & rr & " You now have the full version ", MsgBoxStyle.Information, "Congratulations")

        Else
            Dim compte As Integer
            ' This empty loop only delays the error message.
            For compte = 0 To 50000000
            Next compte
            MsgBox(" Invalid code !", 0, "Error")
        End If
        ' Both the success and failure branches reach this point.
        Form1.LANCEUNIQUE = 0
        Me.Close()

    End Sub

    Private Sub Cle1_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Cle1.TextChanged

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub Command4_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles Command4.Enter

    End Sub

    ''' <summary>
    ''' Clears any earlier unlock entry each time the dialog appears and places the cursor in that
    ''' box.
    ''' </summary>
    Private Sub deve_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Shown

        cle2.Text = ""
        cle2.Focus()

    End Sub


End Class
