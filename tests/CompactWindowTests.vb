''' <summary>
''' Drives the compact window (Form6) together with the playlist and the main window, each test on
''' fresh default forms through Ui.Run. Files dropped on either window land in one shared order
''' across the player's media collection, the playlist rows and urlArray. The play label and
''' PictureBox5 toggle the same player state that main.isPlaying mirrors.
''' </summary>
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
                   ' The compact window takes the same file drop as the playlist and appends after
                   ' its one entry, with duplicates counted separately: one + two + two gives 3.
                   Ui.Raise(compact, "DragDrop", Ui.DropFiles(two, two))
                   Assert.Equal({one, two, two}, main.AxMediaPlayer1.mediaCollection)
                   Assert.Equal({"one", "two", "two"}, Ui.Rows(list))
                   Assert.Equal({one, two, two}, list.urlArray.Take(3))
                   Assert.Equal(3, list.count)
                   ' Dropping on the compact window leaves the playlist shown, and Label2 carries
                   ' the last dropped name.
                   Assert.True(list.Visible)
                   Assert.Equal("two", compact.Label2.Text)
                   list.ListBox1.SelectedIndex = 0
                   Ui.Raise(list.ListBox1, "DoubleClick")
                   Assert.Equal(one, main.AxMediaPlayer1.URL)
               End Sub)
    End Sub

    <Fact>
    Public Sub PlayLabelAsksForAFileThenTogglesPlayAndPause()
        Ui.Run(Sub()
                   Dim main As PARTYBLaster = My.Forms.PARTYBLaster
                   Dim compact As Form6 = My.Forms.Form6
                   Dim player As AxWindowsMediaPlayer = main.AxMediaPlayer1
                   compact.Show()
                   Dim one As String = Ui.Wav("one")
                   ' The open dialog is modal and would block the click below, so the answer is
                   ' queued first and given by a timer from inside the dialog's message loop.
                   Ui.AnswerDialog(one)
                   Ui.Raise(compact.Label1, "Click")
                   Assert.Equal(one, player.URL)
                   Assert.Equal(PlayState.Playing, player.Ctlcontrols.playState)
                   Assert.True(main.isPlaying)
                   Assert.Equal("one", main.Label2.Text)
                   Assert.Equal(one, My.Forms.PlayList.urlArray(0))
                   Assert.Equal(1, My.Forms.PlayList.count)
                   ' Once a file is loaded, each further click flips between Paused and Playing
                   ' rather than asking for a file again.
                   Ui.Raise(compact.Label1, "Click")
                   Assert.Equal(PlayState.Paused, player.Ctlcontrols.playState)
                   Assert.False(main.isPlaying)
                   Ui.Raise(compact.Label1, "Click")
                   Assert.Equal(PlayState.Playing, player.Ctlcontrols.playState)
                   Assert.True(compact.PictureBox5.Visible)
                   Ui.Raise(compact.PictureBox5, "Click")
                   Assert.Equal(PlayState.Paused, player.Ctlcontrols.playState)
                   Assert.False(main.isPlaying)
                   Assert.False(compact.PictureBox5.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub CompactWindowDragsAndLeadsBackToTheMainWindow()
        Ui.Run(Sub()
                   Dim compact As Form6 = My.Forms.Form6
                   compact.Show()
                   Ui.DragAndCheck(compact)
                   Ui.Raise(compact.Label2, "Click")
                   Assert.True(My.Forms.PARTYBLaster.Visible)
                   Assert.False(compact.Visible)
               End Sub)
    End Sub

End Class
