''' <summary>
''' Main player window. The playlist and the compact window both lead back here.
''' </summary>
Public Class PARTYBLaster

    ''' <summary>
    ''' Playing from the playlist or the compact window sets it, a pause or a delete clears it.
    ''' </summary>
    Public isPlaying As Boolean

    Private Sub playlistButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles playlistButton.Click
        PlayList.Show()
    End Sub

    Private Sub compactButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles compactButton.Click
        Form6.Show()
        Me.Hide()
    End Sub

    ''' <summary>
    ''' Form5, the application's main form, is only hidden, so closing this window ends the program.
    ''' </summary>
    Private Sub PARTYBLaster_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        Application.Exit()
    End Sub
End Class
