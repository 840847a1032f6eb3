'The MP3 chooser: the file chosen becomes Form1.ennowmp3 and is saved.
Public Class Form2
    Inherits System.Windows.Forms.Form

    Private Sub Form2_Shown(ByVal sender As Object, ByVal e As EventArgs) Handles Me.Shown
        Dim dialog As New OpenFileDialog
        dialog.Filter = "MP3|*.mp3|*.*|*.*"
        If dialog.ShowDialog() = DialogResult.OK Then
            Form1.ennowmp3 = dialog.FileName
            Form1.savestate()
        End If
        Me.Close()
    End Sub
End Class
