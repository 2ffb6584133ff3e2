''' <summary>
''' Runs a two-step timed sequence: when Timer1 fires, the background becomes the tmi2 resource and
''' Timer2 takes over; when Timer2 fires, the PARTYBLaster form appears and this form hides.
''' </summary>
Public Class Form5


    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        Me.BackgroundImage = My.Resources.tmi2
        Timer2.Enabled = True
        Timer1.Enabled = False
    End Sub

    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        PARTYBLaster.Show()
        Me.Hide()
        Timer2.Enabled = False

    End Sub

    Private Sub Form5_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub
End Class
