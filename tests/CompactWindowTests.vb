Public Class CompactWindowTests

    <Fact>
    Public Sub DroppedFilesGoAfterThePlaylistsEntries()
        Ui.Run(Sub()
                   Dim main As PARTYBLaster = My.Forms.PARTYBLaster
                   Dim list As PlayList = My.Forms.PlayList
                   Dim compact As Form6 = My.Forms.Form6
                   Dim one As String = Ui.Wav("one")
                   Dim two As String = Ui.Wav("two")
                   Ui.Raise(list.ListBox1, "DragDrop", Ui.DropFiles(one))
                   Ui.Raise(compact, "DragDrop", Ui.DropFiles(two, two))
                   Assert.Equal({one, two, two}, main.AxMediaPlayer1.mediaCollection)
                   Assert.Equal({"one", "two", "two"}, list.ListBox1.Items.Cast(Of String)())
                   Assert.Equal({one, two, two}, list.urlArray.Take(3))
                   Assert.Equal(3, list.count)
                   Assert.True(list.Visible)
                   Assert.Equal("two", compact.Label2.Text)
                   list.ListBox1.SelectedIndex = 0
                   Ui.Raise(list.ListBox1, "DoubleClick")
                   Assert.Equal(one, main.AxMediaPlayer1.URL)
               End Sub)
    End Sub

End Class
