''' <summary>
''' Keeps a playlist window whose rows are mirrored by two parallel arrays, one holding each file's
''' path and one its display name, and drives the PARTYBLaster form's media player and controls from
''' it. Files come in by drag-and-drop or the add button; both grow the arrays through MakeRoom,
''' write at slot count and then raise count. Double-click or Enter finds a row's path by matching
''' its text in the name array and plays it. The Delete key and the del button drop the row, load a
''' neighbouring file, shift later slots down through RemoveSlot and stop playback. The window also
''' moves by mouse drag, toggles its border and maximized state, and hides.
''' </summary>
Public Class PlayList

    ''' <summary>
    ''' Flipped by PictureBox3_Click in step with FormBorderStyle; False means the next click makes
    ''' the border sizable.
    ''' </summary>
    Private isSizable As Boolean = False
    ''' <summary>
    ''' Flipped by maxButton_Click; False means the next click maximizes the window.
    ''' </summary>
    Private isMax As Boolean = False
    ''' <summary>
    ''' Both arrays start with 31 slots (0 to 30) and grow when an added file needs a slot past
    ''' the last one.
    ''' </summary>
    Public urlArray(30) As String
    ''' <summary>
    ''' Slot k holds the name the player reported for the path in urlArray slot k; playing a row
    ''' finds its path by looking up the row text here.
    ''' </summary>
    Public mediaArray(30) As String
    ''' <summary>
    ''' Number of array slots filled, one for each row in the same order; the next added file goes
    ''' into slot count.
    ''' </summary>
    Public count As Integer = 0

    ''' <summary>
    ''' True between a press and a release on the form surface; MouseMove moves the window only
    ''' while it is set.
    ''' </summary>
    Private myFormDragging As Boolean = False
    ''' <summary>
    ''' Press position in client coordinates, kept so the window follows the mouse at the same
    ''' offset from where it was grabbed.
    ''' </summary>
    Private myPointClicked As Point

    Public Sub New()
        InitializeComponent()
        ' MouseDown is attached by hand while MouseMove and MouseUp use Handles clauses; without
        ' this line the drag flag would never be set.
        AddHandler Me.MouseDown, AddressOf PlayList_MouseDown
    End Sub

    Private Sub ListBox1_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListBox1.DragDrop
        ' DragEnter refuses anything but file drops, so this arrives as an array of full paths.
        Dim files() As String = e.Data.GetData(DataFormats.FileDrop, True)
        Dim lastFile As Integer = files.GetUpperBound(0)
        ' Room for every dropped file is made at once while count still points at the first free
        ' slot. With count 3 and two files, slots 3 and 4 must exist; 3 + 2 - 1 = 4 is within the
        ' starting bound of 30, so nothing grows.
        MakeRoom(lastFile + 1)
        For i As Integer = 0 To lastFile
            PARTYBLaster.AxMediaPlayer1.mediaCollection.add(files(i))

            ' Setting URL loads the file so currentMedia reports its name, which becomes both the
            ' row text and the matching mediaArray entry.
            PARTYBLaster.AxMediaPlayer1.URL = files(i)
            ListBox1.Items.Add(PARTYBLaster.AxMediaPlayer1.currentMedia.name)
            ' count is not raised inside the loop, so file i lands in slot count + i; count is
            ' moved past all of them once the loop ends.
            urlArray(count + i) = files(i)
            mediaArray(count + i) = PARTYBLaster.AxMediaPlayer1.currentMedia.name
        Next i
        count = count + lastFile + 1
        PARTYBLaster.Timer1.Enabled = True

        ' After the loop the player holds the last dropped file, so that name is shown.
        PARTYBLaster.Label2.Text = PARTYBLaster.AxMediaPlayer1.currentMedia.name
        PARTYBLaster.PictureBox1.Hide()


    End Sub

    Private Sub ListBox1_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles ListBox1.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub


    Private Sub ListBox1_DoubleClick(ByVal sender As Object, ByVal e As System.EventArgs) Handles ListBox1.DoubleClick
        If ListBox1.SelectedItem Is Nothing Then Exit Sub
        Dim i As Integer = 0
        Dim Ctr As Integer = 0
        ' Scans every slot. Unfilled slots hold Nothing and never equal the selected item.
        For Ctr = 0 To urlArray.Length - 1
            ' Rows are matched by text, not position, so when two rows share a name each match
            ' overwrites the last and the final matching slot's path stays loaded.
            If ListBox1.SelectedItem.Equals(mediaArray(Ctr)) Then
                PARTYBLaster.AxMediaPlayer1.URL() = urlArray(Ctr)
                PARTYBLaster.StatusBarPanel1.Text = urlArray(Ctr)
                PARTYBLaster.Label2.Text = mediaArray(Ctr)
                i = i + 1
            End If
        Next Ctr
        ' i counts matches, not the slot found; the player is started only if some slot matched.
        If i <> 0 Then
            PARTYBLaster.addButton.Enabled = True
            PARTYBLaster.Timer1.Enabled = True
            PARTYBLaster.AxMediaPlayer1.Ctlcontrols.play()
            PARTYBLaster.PictureBox1.Hide()
            PARTYBLaster.isPlaying = True
            PARTYBLaster.stopButton.Enabled = True
            PARTYBLaster.fullButton.Enabled = True
            PARTYBLaster.Label9.Text = PARTYBLaster.AxMediaPlayer1.currentMedia.durationString
            PARTYBLaster.PictureBox5.Visible = True
            PARTYBLaster.PictureBox7.Visible = True
            PARTYBLaster.PictureBox6.Visible = False
            PARTYBLaster.PictureBox20.Visible = False
        End If

    End Sub

    Private Sub ListBox1_KeyUp(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles ListBox1.KeyUp
        Dim Ctr1 As Integer
        ' Delete removes the selected row as del_Click does; Enter plays it as a double-click
        ' does, with fewer display updates.
        If e.KeyCode = Keys.Delete And ListBox1.SelectedItem <> "" Then
            ' The For bound is evaluated once, so the loop runs to the original count - 1 even
            ' after RemoveSlot lowers count; only the iteration equal to the selected index does
            ' any work.
            For Ctr1 = 0 To count - 1
                If Ctr1 = ListBox1.SelectedIndex Then
                    ' A row with one above it: the previous path is copied into this slot and
                    ' loaded as the replacement. RemoveSlot then overwrites this slot, so the copy
                    ' only hands that path to the player.
                    If ListBox1.SelectedIndex - 1 <> -1 Then
                        urlArray(Ctr1) = urlArray(Ctr1 - 1)
                        mediaArray(Ctr1) = mediaArray(Ctr1 - 1)
                        PARTYBLaster.Label2.Text = ListBox1.Items.Item(ListBox1.SelectedIndex - 1)
                        PARTYBLaster.AxMediaPlayer1.URL() = urlArray(Ctr1)
                        PARTYBLaster.StatusBarPanel1.Text = urlArray(Ctr1)
                        ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
                    ElseIf ListBox1.Items.Count = 1 Then
                        PARTYBLaster.StatusBarPanel1.Text = "Ready"
                        PARTYBLaster.Label2.Text = "Welcome to DomPlayer..."
                        PARTYBLaster.AxMediaPlayer1.URL() = ""
                        ListBox1.Items.Remove(ListBox1.SelectedItem)

                    Else
                        ' First row with rows below: the next row's file becomes the replacement.
                        If ListBox1.Items.Item(ListBox1.SelectedIndex + 1) <> "" Then

                            PARTYBLaster.Label2.Text = ListBox1.Items.Item(ListBox1.SelectedIndex + 1)
                            urlArray(Ctr1) = urlArray(Ctr1 + 1)
                            PARTYBLaster.StatusBarPanel1.Text = urlArray(Ctr1)
                            mediaArray(Ctr1) = mediaArray(Ctr1 + 1)
                            PARTYBLaster.AxMediaPlayer1.URL() = urlArray(Ctr1)
                            ListBox1.Items.Remove(ListBox1.SelectedItem)
                        End If
                    End If
                    ' Shifts the later slots down so slot k keeps matching row k after the row is
                    ' gone.
                    RemoveSlot(Ctr1)

                End If

            Next Ctr1
            ' Whatever was loaded as the replacement is stopped and rewound, leaving it for the
            ' play button, which is enabled.
            PARTYBLaster.isPlaying = False
            PARTYBLaster.stopButton.Enabled = False
            PARTYBLaster.AxMediaPlayer1.Ctlcontrols.stop()
            PARTYBLaster.PictureBox1.Show()
            PARTYBLaster.AxMediaPlayer1.Ctlcontrols.currentPosition = 0
            PARTYBLaster.addButton.Enabled = True
            PARTYBLaster.playButton.Enabled = True
            PARTYBLaster.fullButton.Enabled = False
            ListBox1.Items.Remove(ListBox1.SelectedItem)

        ElseIf e.KeyCode = Keys.Enter And ListBox1.SelectedItem <> "" Then


            Dim i As Integer = 0
            Dim Ctr As Integer = 0
            For Ctr = 0 To urlArray.Length - 1
                If ListBox1.SelectedItem.Equals(mediaArray(Ctr)) Then
                    PARTYBLaster.AxMediaPlayer1.URL() = urlArray(Ctr)
                    PARTYBLaster.StatusBarPanel1.Text = urlArray(Ctr)
                    PARTYBLaster.Label2.Text = mediaArray(Ctr)
                    i = i + 1
                End If
            Next Ctr
            If i <> 0 Then
                PARTYBLaster.addButton.Enabled = True
                PARTYBLaster.Timer1.Enabled = True
                PARTYBLaster.AxMediaPlayer1.Ctlcontrols.play()
                PARTYBLaster.PictureBox1.Hide()
                PARTYBLaster.isPlaying = True
                PARTYBLaster.stopButton.Enabled = True
                PARTYBLaster.fullButton.Enabled = True
            End If


        End If

    End Sub

    Private Sub add_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles add.Click
        ' FileName is cleared first because the dialog result is not checked. A cancelled dialog
        ' leaves it empty, and the play button stays usable only if a file is already loaded.
        OpenFileDialog1.FileName = ""
        OpenFileDialog1.ShowDialog()
        If OpenFileDialog1.FileName <> "" Then
            ' With autoStart on, setting URL starts playback at once, which is why isPlaying is
            ' set below without a play call. Nothing here turns it off, so later URL changes made
            ' by deletes also start playing until their stop calls.
            PARTYBLaster.AxMediaPlayer1.settings.autoStart = True
            PARTYBLaster.Timer1.Enabled = True
            PARTYBLaster.AxMediaPlayer1.URL = OpenFileDialog1.FileName
            PARTYBLaster.PictureBox1.Hide()
            ' URL is read back so the collection gets the same path the player loaded.
            PARTYBLaster.AxMediaPlayer1.mediaCollection.add(PARTYBLaster.AxMediaPlayer1.URL)
            ListBox1.Items.Add(PARTYBLaster.AxMediaPlayer1.currentMedia.name())
            PARTYBLaster.StatusBar1.Panels.Item(0).Text = PARTYBLaster.AxMediaPlayer1.URL
            ' Must come before the writes at slot count. With count 31 and bound 30, 31 + 1 - 1 =
            ' 31 exceeds the bound, so both arrays grow to bound 31.
            MakeRoom(1)
            urlArray(count) = OpenFileDialog1.FileName
            mediaArray(count) = PARTYBLaster.AxMediaPlayer1.currentMedia.name
            count = count + 1
            PARTYBLaster.Label2.Text = PARTYBLaster.AxMediaPlayer1.currentMedia.name
            PARTYBLaster.playButton.Enabled = True
            PARTYBLaster.isPlaying = True
            PARTYBLaster.PictureBox5.Visible = True
            PARTYBLaster.fullButton.Enabled = False
            PARTYBLaster.preButton.Enabled = True
            PARTYBLaster.nextButton.Enabled = True
            PARTYBLaster.Label9.Text = PARTYBLaster.AxMediaPlayer1.currentMedia.durationString
            PARTYBLaster.PictureBox7.Visible = True
            PARTYBLaster.PictureBox6.Visible = False
            PARTYBLaster.PictureBox20.Visible = False

            PARTYBLaster.PictureBox5.Visible = True
        ElseIf PARTYBLaster.AxMediaPlayer1.URL = "" Then
            PARTYBLaster.playButton.Enabled = False
        End If

    End Sub

    Private Sub del_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles del.Click
        Dim Ctr1 As Integer
        ' With no selection SelectedIndex is -1, which no Ctr1 matches, so only the stop and reset
        ' after the loop run.
        For Ctr1 = 0 To count - 1
            If Ctr1 = ListBox1.SelectedIndex Then
                If ListBox1.SelectedIndex - 1 <> -1 Then
                    urlArray(Ctr1) = urlArray(Ctr1 - 1)
                    mediaArray(Ctr1) = mediaArray(Ctr1 - 1)
                    PARTYBLaster.Label2.Text = ListBox1.Items.Item(ListBox1.SelectedIndex - 1)
                    PARTYBLaster.AxMediaPlayer1.URL() = urlArray(Ctr1)
                    PARTYBLaster.StatusBarPanel1.Text = urlArray(Ctr1)
                    ListBox1.Items.RemoveAt(ListBox1.SelectedIndex)
                ElseIf ListBox1.Items.Count = 1 Then
                    PARTYBLaster.StatusBarPanel1.Text = "Ready"
                    ' Unlike the Delete key path, the label shows Ready here rather than the
                    ' welcome text.
                    PARTYBLaster.Label2.Text = "Ready"
                    PARTYBLaster.AxMediaPlayer1.URL() = ""
                    ListBox1.Items.Remove(ListBox1.SelectedItem)
                Else
                    If ListBox1.Items.Item(ListBox1.SelectedIndex + 1) <> "" Then

                        PARTYBLaster.Label2.Text = ListBox1.Items.Item(ListBox1.SelectedIndex + 1)
                        urlArray(Ctr1) = urlArray(Ctr1 + 1)
                        PARTYBLaster.StatusBarPanel1.Text = urlArray(Ctr1)
                        mediaArray(Ctr1) = mediaArray(Ctr1 + 1)
                        PARTYBLaster.AxMediaPlayer1.URL() = urlArray(Ctr1)
                        ListBox1.Items.Remove(ListBox1.SelectedItem)

                    End If

                End If
                RemoveSlot(Ctr1)


            End If

        Next Ctr1
        PARTYBLaster.isPlaying = False
        PARTYBLaster.stopButton.Enabled = False
        PARTYBLaster.AxMediaPlayer1.Ctlcontrols.stop()
        PARTYBLaster.PictureBox1.Show()
        PARTYBLaster.AxMediaPlayer1.Ctlcontrols.currentPosition = 0
        PARTYBLaster.addButton.Enabled = True
        PARTYBLaster.playButton.Enabled = True
        PARTYBLaster.fullButton.Enabled = False
        ListBox1.Items.Remove(ListBox1.SelectedItem)
        ' Hides 5 and 7 and shows 6, the reverse of what add_Click sets; 20 stays hidden in both.
        PARTYBLaster.PictureBox7.Visible = False
        PARTYBLaster.PictureBox6.Visible = True
        PARTYBLaster.PictureBox20.Visible = False
        PARTYBLaster.PictureBox5.Visible = False
    End Sub

    Private Sub clearButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles clearButton.Click
        ' An empty list leaves the player and arrays untouched.
        If ListBox1.Items.Count = 0 Then

        Else
            ListBox1.Items.Clear()
            ' The arrays are cleared, not shrunk, so they keep any length MakeRoom gave them;
            ' count 0 makes the next file go into slot 0.
            Array.Clear(urlArray, 0, urlArray.Length)
            Array.Clear(mediaArray, 0, mediaArray.Length)
            count = 0
            PARTYBLaster.AxMediaPlayer1.Ctlcontrols.stop()
            PARTYBLaster.AxMediaPlayer1.URL() = ""
            PARTYBLaster.stopButton.Enabled = False
            PARTYBLaster.Label2.Text = "Welcome to DomPlayer..."
            PARTYBLaster.StatusBarPanel1.Text = "Ready"

        End If

    End Sub

    ''' <summary>
    ''' Grows both arrays, where needed, so that the n slots from count on exist.
    ''' </summary>
    Public Sub MakeRoom(ByVal n As Integer)
        ' The highest slot needed is count + n - 1. Both arrays grow to exactly that bound with no
        ' spare slots, so each add past capacity reallocates again, and they always stay the same
        ' length.
        If count + n - 1 > urlArray.GetUpperBound(0) Then
            ReDim Preserve urlArray(count + n - 1)
            ReDim Preserve mediaArray(count + n - 1)
        End If
    End Sub

    ''' <summary>
    ''' Removes a deleted row's slot, so the rows below keep the slots at their indices.
    ''' </summary>
    Private Sub RemoveSlot(ByVal slot As Integer)
        ' count is lowered first, so count - slot is the number of filled slots after slot. With
        ' count 5 and slot 1, count becomes 4, slots 2 to 4 are copied to 1 to 3, and slot 4 is
        ' cleared; for the last slot the copy length is 0. Array.Copy handles the overlapping
        ' ranges within one array. A slot at or past the old count gives a negative length, which
        ' Array.Copy rejects.
        count = count - 1
        Array.Copy(urlArray, slot + 1, urlArray, slot, count - slot)
        Array.Copy(mediaArray, slot + 1, mediaArray, slot, count - slot)
        ' Clearing the vacated slot keeps unfilled slots Nothing, which the name scans rely on
        ' never matching.
        urlArray(count) = Nothing
        mediaArray(count) = Nothing
    End Sub

    Private Sub PlayList_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Records where the press was and starts the drag that MouseMove follows.
        myFormDragging = True
        myPointClicked = New Point(e.X, e.Y)
    End Sub

    ''' <summary>
    ''' Besides the grab point, the caption and border heights are subtracted, since Location is the
    ''' window's outer corner while mouse positions are client coordinates.
    ''' </summary>
    Private Sub PlayList_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseMove

        'Only drag if it's clicked on the form (not a child control)
        If myFormDragging = True Then
            'Get where the mouse is (relative to the screen).
            Dim myScreenPos As Point = Me.PointToScreen(New Point(e.X, e.Y))
            'Take into account where on the form they originally clicked.
            myScreenPos.Offset(myPointClicked.X * -1, _
                               (myPointClicked.Y + SystemInformation.CaptionHeight + SystemInformation.BorderSize.Height) * -1)
            'And set the form to that location.
            Me.Location = myScreenPos
        End If

    End Sub

    Private Sub PlayList_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles MyBase.MouseUp
        ' Ends the drag so later mouse moves without a press leave the window in place.
        myFormDragging = False
    End Sub

    Private Sub closeButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles closeButton.Click
        ' Hides rather than closes, so the playlist rows and arrays are still there when it is
        ' shown again.
        Me.Hide()
        PARTYBLaster.Show()
    End Sub

    Private Sub minButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles minButton.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub PictureBox3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox3.Click
        If isSizable = False Then
            Me.FormBorderStyle = FormBorderStyle.Sizable
            ' The tooltip names what the next click will do.
            PARTYBLaster.TTip.SetToolTip(PictureBox3, "None Border")
            isSizable = True
        Else
            Me.FormBorderStyle = FormBorderStyle.None
            PARTYBLaster.TTip.SetToolTip(PictureBox3, "Show Border")
            isSizable = False
        End If

    End Sub

    Private Sub maxButton_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles maxButton.Click
        If isMax = False Then
            Me.WindowState = FormWindowState.Maximized
            isMax = True
            PARTYBLaster.TTip.SetToolTip(maxButton, "Restore Down")
        Else
            isMax = False
            Me.WindowState = FormWindowState.Normal
            PARTYBLaster.TTip.SetToolTip(maxButton, "Maximize")

        End If

    End Sub

    Private Sub ListBox1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListBox1.SelectedIndexChanged

    End Sub

    Private Sub PlayList_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

    End Sub

    ''' <summary>
    ''' Hides only the playlist, unlike closeButton_Click, which also shows the main form.
    ''' </summary>
    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click
        Me.Hide()
    End Sub
End Class
