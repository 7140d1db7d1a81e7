Imports System.IO
Imports System.Net

''' <summary>
''' Downloads the update file from the update server's folder (the one that holds version.txt) to
''' the user's documents, with its progress, then says where it is and closes.
''' </summary>
Public Class MiseAjour
    ''' <summary>
    ''' The same name is appended to the update server's folder for the download and names the saved
    ''' copy in the user's documents folder.
    ''' </summary>
    Public Const FICHIER_MAJ As String = "BarcodeExpressSetup.exe"
    Public Destination As String

    ''' <summary>
    ''' Shown runs once the window is displayed. BeginGetResponse returns at once and ReponseRecue
    ''' runs later, off the UI thread, with etat carrying the request.
    ''' </summary>
    Private Sub MiseAjour_Shown(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Shown
        Dim etat As New RequestState
        Destination = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyDocuments), FICHIER_MAJ)
        Try
            etat.Request = CType(WebRequest.Create(Form1.AdresseMiseAjour() & FICHIER_MAJ), HttpWebRequest)
            etat.Request.BeginGetResponse(AddressOf ReponseRecue, etat)
        Catch ex As Exception
            ' This handler runs on the UI thread, so an error raised while starting the request
            ' can go straight to Terminer.
            Terminer(ex.Message)
        End Try
    End Sub

    Private Sub ReponseRecue(ByVal ar As IAsyncResult)
        Dim erreur As String = Nothing
        Try
            Enregistrer(CType(ar.AsyncState, RequestState), ar)
        Catch ex As Exception
            erreur = ex.Message
        End Try
        ' The callback thread cannot touch the form, so Terminer is posted to the UI thread. On
        ' success erreur stays Nothing.
        Me.BeginInvoke(Sub() Terminer(erreur))
    End Sub

    ''' <summary>
    ''' Writes the answer to the request into Destination, moving the progress bar as it goes.
    ''' </summary>
    Private Sub Enregistrer(ByVal etat As RequestState, ByVal ar As IAsyncResult)
        Using reponse As WebResponse = etat.Request.EndGetResponse(ar)
            Using flux As Stream = reponse.GetResponseStream(), fichier As FileStream = File.Create(Destination)
                Dim tampon(8191) As Byte
                ' ContentLength is -1 when the server sends no length, and the progress bar then
                ' never moves.
                Dim total As Long = reponse.ContentLength
                Dim lu As Long = 0
                Dim n As Integer = flux.Read(tampon, 0, tampon.Length)
                While n > 0
                    fichier.Write(tampon, 0, n)
                    lu += n
                    If total > 0 Then
                        ' For example, 4096 of 8192 bytes read gives 50. Math.Min keeps the value
                        ' at 100 or less.
                        Dim pourcent As Integer = CInt(lu * 100 / total)
                        Me.BeginInvoke(Sub() ProgressBar1.Value = Math.Min(pourcent, 100))
                    End If
                    n = flux.Read(tampon, 0, tampon.Length)
                End While
            End Using
        End Using
    End Sub

    Private Sub Terminer(ByVal erreur As String)
        If erreur Is Nothing Then
            MsgBox("The new version was saved as" & vbNewLine & Destination, MsgBoxStyle.Information, "Barcode Express")
        Else
            MsgBox("The download failed:" & vbNewLine & erreur, MsgBoxStyle.Exclamation, "Barcode Express")
        End If
        ' Closing the form ends the ShowDialog call that opened it.
        Me.Close()
    End Sub
End Class
