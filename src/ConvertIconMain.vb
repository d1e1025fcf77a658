''' <summary>
''' Menu handlers for the main window: Exit ends the program, while About and Contact open modal
''' dialogs through their default form instances.
''' </summary>
Public Class ConvertIconMain

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        End
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutBox.ShowDialog()
    End Sub
    Private Sub ContactToolStripMenuItem_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ContactToolStripMenuItem.Click
        contact.ShowDialog()
    End Sub
End Class
