''' <summary>
''' Window with two buttons: one fires Form1's full-version menu item, the other closes this window.
''' </summary>
Public Class Order_Proposition

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' PerformClick raises that menu item's Click event, so its existing handler runs.
        Form1.VersionComplèteToolStripMenuItem.PerformClick()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        Close()
    End Sub
End Class
