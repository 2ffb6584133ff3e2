''' <summary>
''' Exercises the playlist window: adding by dialog, dropping files, choosing an entry by
''' double-click or Enter, deleting by key or picture, clearing, and its own window buttons. Each
''' test checks several views of one list together: the ListBox rows of names, the urlArray and
''' mediaArray slots with count, and what the main window's player, labels and status panel show.
''' </summary>
Public Class PlayListTests

    <Fact>
    Public Sub AddPictureLoadsAndPlaysTheChosenFile()
        Ui.Run(Sub()
                   Dim main As PARTYBLaster = My.Forms.PARTYBLaster
                   Dim list As PlayList = My.Forms.PlayList
                   main.Show()
                   list.Show()
                   Dim one As String = Ui.Wav("one")
                   ' Queued before the click because the add dialog is modal and would block the
                   ' raise until it is answered.
                   Ui.AnswerDialog(one)
                   Ui.Raise(list.add, "Click")
                   ' The chosen file becomes a row named by its file name without extension, and
                   ' it is also loaded and started.
                   Assert.Equal({"one"}, Ui.Rows(list))
                   Assert.Equal(one, main.AxMediaPlayer1.URL)
                   Assert.Equal(PlayState.Playing, main.AxMediaPlayer1.Ctlcontrols.playState)
                   Assert.Equal("one", main.Label2.Text)
                   Assert.Equal(one, main.StatusBarPanel1.Text)
                   ' Ui.Wav writes 16000 data bytes at a byte rate of 8000, so durationString
                   ' gives 16000 \ 8000 = 2 seconds, shown as 00:02.
                   Assert.Equal("00:02", main.Label9.Text)
                   Assert.True(main.PictureBox5.Visible)
                   Assert.True(main.PictureBox7.Visible)
                   Assert.False(main.PictureBox6.Visible)
                   Assert.False(main.PictureBox1.Visible)
               End Sub)
    End Sub

    <Fact>
    Public Sub DroppedFilesGoIntoTheNextSlots()
        Ui.Run(Sub()
                   Dim main As PARTYBLaster = My.Forms.PARTYBLaster
                   Dim list As PlayList = My.Forms.PlayList
                   Dim one As String = Ui.Wav("one")
                   Dim two As String = Ui.Wav("two")
                   Ui.Raise(list.ListBox1, "DragDrop", Ui.DropFiles(one))
                   ' Drops append rather than replace, and the last dropped file is loaded: 1 + 2
                   ' entries fill slots 0 to 2, with two in the player.
                   Ui.Raise(list.ListBox1, "DragDrop", Ui.DropFiles(one, two))
                   Assert.Equal({"one", "one", "two"}, Ui.Rows(list))
                   Assert.Equal({one, one, two}, list.urlArray.Take(3))
                   ' mediaArray keeps the name shown in each row, while urlArray keeps the full
                   ' path for the same slot.
                   Assert.Equal({"one", "one", "two"}, list.mediaArray.Take(3))
                   Assert.Equal(3, list.count)
                   Assert.Equal(two, main.AxMediaPlayer1.URL)
                   Assert.Equal("two", main.Label2.Text)
                   ' Twenty-nine more bring count to 32, so urlArray has room for at least index
                   ' 31.
                   Ui.Raise(list.ListBox1, "DragDrop", Ui.DropFiles(Enumerable.Repeat(two, 29).ToArray()))
                   Assert.Equal(32, list.count)
                   Assert.Equal(two, list.urlArray(31))
               End Sub)
    End Sub

    <Fact>
    Public Sub DoubleClickOrEnterPlaysTheChosenEntry()
        Ui.Run(Sub()
                   Dim main As PARTYBLaster = My.Forms.PARTYBLaster
                   Dim list As PlayList = My.Forms.PlayList
                   Dim one As String = Ui.Wav("one")
                   Dim two As String = Ui.Wav("two")
                   Ui.Raise(list.ListBox1, "DragDrop", Ui.DropFiles(one, two))
                   ' Stopped first so that the double-click below has to start playback itself.
                   main.AxMediaPlayer1.Ctlcontrols.stop()
                   list.ListBox1.SelectedIndex = 0
                   Ui.Raise(list.ListBox1, "DoubleClick")
                   Assert.Equal(one, main.AxMediaPlayer1.URL)
                   Assert.Equal(PlayState.Playing, main.AxMediaPlayer1.Ctlcontrols.playState)
                   Assert.True(main.isPlaying)
                   Assert.Equal("one", main.Label2.Text)
                   Assert.Equal(one, main.StatusBarPanel1.Text)
                   Assert.Equal("00:02", main.Label9.Text)
                   list.ListBox1.SelectedIndex = 1
                   ' Enter on the selected row acts as a double-click does.
                   Ui.Raise(list.ListBox1, "KeyUp", New KeyEventArgs(Keys.Enter))
                   Assert.Equal(two, main.AxMediaPlayer1.URL)
                   Assert.Equal("two", main.Label2.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteKeyRemovesTheEntryLoadsItsNeighbourAndStops()
        Ui.Run(Sub()
                   Dim main As PARTYBLaster = My.Forms.PARTYBLaster
                   Dim list As PlayList = My.Forms.PlayList
                   Dim one As String = Ui.Wav("one")
                   Dim two As String = Ui.Wav("two")
                   Ui.Raise(list.ListBox1, "DragDrop", Ui.DropFiles(one, two, one))
                   list.ListBox1.SelectedIndex = 2
                   ' Deleting the last row shifts nothing and clears its slot to Nothing, and the
                   ' player loads the entry before it, two.
                   Ui.Raise(list.ListBox1, "KeyUp", New KeyEventArgs(Keys.Delete))
                   Assert.Equal({"one", "two"}, Ui.Rows(list))
                   Assert.Equal(two, main.AxMediaPlayer1.URL)
                   Assert.Equal({one, two, Nothing}, list.urlArray.Take(3))
                   Assert.Equal(2, list.count)
                   list.ListBox1.SelectedIndex = 0
                   ' Deleting row 0 moves two up to the top; the player keeps two loaded but
                   ' stopped, and isPlaying is cleared.
                   Ui.Raise(list.ListBox1, "KeyUp", New KeyEventArgs(Keys.Delete))
                   Assert.Equal({"two"}, Ui.Rows(list))
                   Assert.Equal(two, main.AxMediaPlayer1.URL)
                   Assert.Equal("two", main.Label2.Text)
                   Assert.Equal(PlayState.Stopped, main.AxMediaPlayer1.Ctlcontrols.playState)
                   Assert.False(main.isPlaying)
               End Sub)
    End Sub

    <Fact>
    Public Sub DelPictureRemovesTheOnlyEntryAndTheMainWindowIsReady()
        Ui.Run(Sub()
                   Dim main As PARTYBLaster = My.Forms.PARTYBLaster
                   Dim list As PlayList = My.Forms.PlayList
                   Ui.Raise(list.ListBox1, "DragDrop", Ui.DropFiles(Ui.Wav("one")))
                   list.ListBox1.SelectedIndex = 0
                   ' Played first, so that del removes the file that is loaded.
                   Ui.Raise(list.ListBox1, "DoubleClick")
                   Ui.Raise(list.del, "Click")
                   Assert.Empty(Ui.Rows(list))
                   Assert.Equal(0, list.count)
                   ' With nothing left, the player is unloaded to an empty URL and both status
                   ' texts read Ready.
                   Assert.Equal("", main.AxMediaPlayer1.URL)
                   Assert.Equal("Ready", main.StatusBarPanel1.Text)
                   Assert.Equal("Ready", main.Label2.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub DeleteKeyWithNoRowSelectedChangesNothing()
        Ui.Run(Sub()
                   Dim main As PARTYBLaster = My.Forms.PARTYBLaster
                   Dim list As PlayList = My.Forms.PlayList
                   Ui.Raise(list.ListBox1, "DragDrop", Ui.DropFiles(Ui.Wav("one")))
                   ' SelectedIndex is -1 here, so Delete has no row to act on and playback carries
                   ' on.
                   list.ListBox1.ClearSelected()
                   Ui.Raise(list.ListBox1, "KeyUp", New KeyEventArgs(Keys.Delete))
                   Assert.Equal({"one"}, Ui.Rows(list))
                   Assert.Equal(PlayState.Playing, main.AxMediaPlayer1.Ctlcontrols.playState)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClearButtonEmptiesTheListAndUnloadsThePlayer()
        Ui.Run(Sub()
                   Dim main As PARTYBLaster = My.Forms.PARTYBLaster
                   Dim list As PlayList = My.Forms.PlayList
                   Ui.Raise(list.ListBox1, "DragDrop", Ui.DropFiles(Ui.Wav("one")))
                   ' Clear empties the rows and slots, unloads and stops the player, and resets
                   ' Label2 to the welcome text rather than to Ready.
                   Ui.Raise(list.clearButton, "Click")
                   Assert.Empty(Ui.Rows(list))
                   Assert.Equal(0, list.count)
                   Assert.Null(list.urlArray(0))
                   Assert.Equal("", main.AxMediaPlayer1.URL)
                   Assert.Equal(PlayState.Stopped, main.AxMediaPlayer1.Ctlcontrols.playState)
                   Assert.Equal("Welcome to DomPlayer...", main.Label2.Text)
                   Assert.Equal("Ready", main.StatusBarPanel1.Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub ClearButtonOnAnEmptyListChangesNothing()
        Ui.Run(Sub()
                   Dim main As PARTYBLaster = My.Forms.PARTYBLaster
                   ' Clear on an empty list is checked through the stop button, which stays
                   ' enabled.
                   Ui.Raise(My.Forms.PlayList.clearButton, "Click")
                   Assert.True(main.stopButton.Enabled)
               End Sub)
    End Sub

    <Fact>
    Public Sub DataOtherThanFilesIsRefused()
        Ui.Run(Sub()
                   ' DragEnter sets Effect on the args it receives, so a new args object is built
                   ' for each window; text is refused with None and a file list is accepted with
                   ' Copy.
                   Dim text As DragEventArgs = Ui.Drop(New DataObject(DataFormats.Text, "one"))
                   Ui.Raise(My.Forms.PlayList.ListBox1, "DragEnter", text)
                   Assert.Equal(DragDropEffects.None, text.Effect)
                   text = Ui.Drop(New DataObject(DataFormats.Text, "one"))
                   Ui.Raise(My.Forms.Form6, "DragEnter", text)
                   Assert.Equal(DragDropEffects.None, text.Effect)
                   Dim files As DragEventArgs = Ui.DropFiles(Ui.Wav("one"))
                   Ui.Raise(My.Forms.PlayList.ListBox1, "DragEnter", files)
                   Assert.Equal(DragDropEffects.Copy, files.Effect)
               End Sub)
    End Sub

    <Fact>
    Public Sub CancellingAFileDialogLoadsNothing()
        Ui.Run(Sub()
                   Dim main As PARTYBLaster = My.Forms.PARTYBLaster
                   ' Cancelling the add dialog loads nothing, so playButton stays disabled.
                   Ui.AnswerDialog(Nothing)
                   Ui.Raise(My.Forms.PlayList.add, "Click")
                   Assert.False(main.playButton.Enabled)
                   Ui.AnswerDialog(Ui.Wav("one"))
                   ' The compact play label also asks for a file when nothing is loaded; after del
                   ' removes that file, cancelling the next dialog leaves the URL empty and the
                   ' list without rows.
                   Ui.Raise(My.Forms.Form6.Label1, "Click")
                   My.Forms.PlayList.ListBox1.SelectedIndex = 0
                   Ui.Raise(My.Forms.PlayList.del, "Click")
                   Ui.AnswerDialog(Nothing)
                   Ui.Raise(My.Forms.Form6.Label1, "Click")
                   Assert.Equal("", main.AxMediaPlayer1.URL)
                   Assert.Empty(Ui.Rows(My.Forms.PlayList))
               End Sub)
    End Sub

    <Fact>
    Public Sub PlaylistWindowDragsAndHides()
        Ui.Run(Sub()
                   Dim main As PARTYBLaster = My.Forms.PARTYBLaster
                   Dim list As PlayList = My.Forms.PlayList
                   list.Show()
                   ' A mouse drag moves the window; Ui.DragAndCheck works out the expected
                   ' position.
                   Ui.DragAndCheck(list)
                   ' Close only hides the playlist, and the main window ends up visible; Label3
                   ' hides it the same way.
                   Ui.Raise(list.closeButton, "Click")
                   Assert.False(list.Visible)
                   Assert.True(main.Visible)
                   list.Show()
                   Ui.Raise(list.Label3, "Click")
                   Assert.False(list.Visible)
               End Sub)
    End Sub

    ''' <summary>
    ''' The window is not shown here: under Xvfb no window manager maximises or minimises it, so a
    ''' shown window would read back as Normal.
    ''' </summary>
    <Fact>
    Public Sub PlaylistWindowButtonsToggleAndSetTheNextActionsTooltip()
        Ui.Run(Sub()
                   Dim main As PARTYBLaster = My.Forms.PARTYBLaster
                   Dim list As PlayList = My.Forms.PlayList
                   ' Each button flips a state, and the main window's TTip names the action the
                   ' next click will take: Maximized shows Restore Down, and Normal shows
                   ' Maximize.
                   Ui.Raise(list.maxButton, "Click")
                   Assert.Equal(FormWindowState.Maximized, list.WindowState)
                   Assert.Equal("Restore Down", main.TTip.GetToolTip(list.maxButton))
                   Ui.Raise(list.maxButton, "Click")
                   Assert.Equal(FormWindowState.Normal, list.WindowState)
                   Assert.Equal("Maximize", main.TTip.GetToolTip(list.maxButton))
                   ' PictureBox3 flips the border between None and Sizable, and its tooltip names
                   ' the opposite style.
                   Ui.Raise(list.PictureBox3, "Click")
                   Assert.Equal(FormBorderStyle.Sizable, list.FormBorderStyle)
                   Assert.Equal("None Border", main.TTip.GetToolTip(list.PictureBox3))
                   Ui.Raise(list.PictureBox3, "Click")
                   Assert.Equal(FormBorderStyle.None, list.FormBorderStyle)
                   Assert.Equal("Show Border", main.TTip.GetToolTip(list.PictureBox3))
                   Ui.Raise(list.minButton, "Click")
                   Assert.Equal(FormWindowState.Minimized, list.WindowState)
               End Sub)
    End Sub

End Class
