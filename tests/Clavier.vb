''' <summary>
''' Answers the dialogs that a tested path opens (file dialogs, message boxes): each tick of a
''' timer on the form's thread has xdotool send the next keys to the window that has the focus.
''' </summary>
Friend Class Clavier
    Private WithEvents Minuteur As New Timer With {.Interval = 700}
    Private ReadOnly Frappes As Queue(Of String)

    Public Sub New(ParamArray Touches() As String)
        Frappes = New Queue(Of String)(Touches)
        Minuteur.Start()
    End Sub

    Private Sub Minuteur_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Minuteur.Tick
        If Frappes.Count = 0 Then
            Minuteur.Stop()
        Else
            Process.Start("xdotool", Frappes.Dequeue()).WaitForExit()
        End If
    End Sub
End Class
