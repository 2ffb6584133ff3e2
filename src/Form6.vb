''' <summary>
''' Gives a second window for controlling the PARTYBLaster player and the PlayList form, both
''' reached through their default instances. A dropped file or one chosen in the dialog goes into
''' the player's media collection, the PlayList list box, and PlayList's parallel urlArray and
''' mediaArray at index count, after which count grows. Label1 toggles play and pause, using
''' PARTYBLaster.isPlaying as the shared flag. PictureBox5 pauses, and Label2 returns to the main
''' form. Dragging the window relies on MouseDown, MouseMove and MouseUp firing in that order around
''' the two drag fields.
''' </summary>
Public Class Form6
    Private myFormDragging As Boolean = False
    Private myPointClicked As Point

    Public Sub New()
        InitializeComponent()
        ' MouseDown is attached here because its handler has no Handles clause.
        AddHandler Me.MouseDown, AddressOf Form6_MouseDown
    End Sub

    Private Sub Form6_DragDrop(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragDrop
        ' With the file-drop format this returns the dropped paths as a string array.
        Dim filearray As String() = e.Data.GetData(DataFormats.FileDrop, True)
        ' The upper bound, not the length: 3 dropped files give 2.
        Dim lastFile As Integer = filearray.GetUpperBound(0)
        Dim j As Integer
        ' MakeRoom gets the number of dropped files before any slot from count to count plus
        ' lastFile is written.
        PlayList.MakeRoom(lastFile + 1)
        For j = 0 To lastFile
            PARTYBLaster.AxMediaPlayer1.mediaCollection.add(filearray(j))
            ' Setting URL to each file in turn makes currentMedia name that file, so the list box
            ' and mediaArray get the right name, and the last dropped file is left loaded.
            PARTYBLaster.AxMediaPlayer1.URL = filearray(j)
            PlayList.ListBox1.Items.Add(PARTYBLaster.AxMediaPlayer1.currentMedia.name)
            PlayList.urlArray(PlayList.count + j) = filearray(j)
            PlayList.mediaArray(PlayList.count + j) = PARTYBLaster.AxMediaPlayer1.currentMedia.name
        Next
        Timer1.Enabled = True


        Label2.Text = PARTYBLaster.AxMediaPlayer1.currentMedia.name

        ' After the loop j is one past lastFile, which is the number dropped: 3 files dropped on
        ' a count of 1 fill slots 1 to 3 and leave count at 4.
        PlayList.count = PlayList.count + j
        PlayList.Show()

        PARTYBLaster.PictureBox1.Hide()

    End Sub
    ''' <summary>
    ''' Only file drops get the Copy effect, and a drop with effect None never raises DragDrop, so
    ''' DragDrop can assume file paths.
    ''' </summary>
    Private Sub Form6_DragEnter(ByVal sender As Object, ByVal e As System.Windows.Forms.DragEventArgs) Handles Me.DragEnter
        If e.Data.GetDataPresent(DataFormats.FileDrop) Then
            e.Effect = DragDropEffects.Copy
        Else
            e.Effect = DragDropEffects.None
        End If
    End Sub

    Private Sub Form6_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load


    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click
        ' An empty URL means nothing is loaded yet, so a file is asked for first. Cancelling
        ' leaves FileName empty and adds nothing, yet the play branch below still runs.
        If PARTYBLaster.AxMediaPlayer1.URL = "" Then

            OpenFileDialog1.FileName = ""
            OpenFileDialog1.ShowDialog()
            If OpenFileDialog1.FileName <> "" Then
                PARTYBLaster.Timer1.Enabled = True
                PARTYBLaster.AxMediaPlayer1.URL = OpenFileDialog1.FileName
                PARTYBLaster.PictureBox1.Hide()
                PARTYBLaster.AxMediaPlayer1.mediaCollection.add(OpenFileDialog1.FileName)
                PlayList.ListBox1.Items.Add(PARTYBLaster.AxMediaPlayer1.currentMedia.name)
                ' Room for one entry is made before slot count is written, and count is raised
                ' only after both arrays hold the entry.
                PlayList.MakeRoom(1)
                PlayList.urlArray(PlayList.count) = OpenFileDialog1.FileName
                PlayList.mediaArray(PlayList.count) = PARTYBLaster.AxMediaPlayer1.currentMedia.name
                PlayList.count = PlayList.count + 1
                PARTYBLaster.Label2.Text = PARTYBLaster.AxMediaPlayer1.currentMedia.name
            End If
        Else
            ' With media already loaded, only the seek bar is turned on before the play toggle.
            PARTYBLaster.TrackBar1.Enabled = True
        End If
        ' This branch plays and sets isPlaying, the other pauses.
        If PARTYBLaster.isPlaying <> True Then
            Timer1.Enabled = True
            PictureBox5.Visible = True
            PARTYBLaster.AxMediaPlayer1.Ctlcontrols.play()

            PARTYBLaster.PictureBox1.Hide()

            ' An empty name would otherwise blank the title label.
            If PARTYBLaster.AxMediaPlayer1.currentMedia.name <> "" Then
                PARTYBLaster.Label2.Text = PARTYBLaster.AxMediaPlayer1.currentMedia.name
            End If
            PARTYBLaster.isPlaying = True
            PARTYBLaster.stopButton.Enabled = True
            PARTYBLaster.fullButton.Enabled = True
        Else
            PARTYBLaster.isPlaying = False
            PARTYBLaster.AxMediaPlayer1.Ctlcontrols.pause()
            PARTYBLaster.Timer1.Enabled = False
            PARTYBLaster.fullButton.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Clearing isPlaying lets the next Label1 click resume playback.
    ''' </summary>
    Private Sub PictureBox5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox5.Click
        PARTYBLaster.isPlaying = False
        PARTYBLaster.AxMediaPlayer1.Ctlcontrols.pause()
        Timer1.Enabled = False
        PARTYBLaster.fullButton.Enabled = True
        PictureBox5.Visible = False
    End Sub

    Private Sub Form6_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs)
        ' Records where the press was and starts the drag that MouseMove follows.
        myFormDragging = True
        myPointClicked = New Point(e.X, e.Y)
    End Sub

    Private Sub Form6_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseMove
        If myFormDragging Then
            Dim myNewPoint As Point = Me.PointToScreen(New Point(e.X, e.Y))
            ' The press offset plus caption and border height is subtracted, so the pressed point
            ' stays under the cursor. For example, a press at (10, 5) with caption 23 and border 1
            ' moves the window to the cursor's screen point minus (10, 29).
            myNewPoint.Offset(myPointClicked.X * -1, ((myPointClicked.Y + SystemInformation.CaptionHeight) + SystemInformation.BorderSize.Height) * -1)
            Me.Location = myNewPoint
        End If
    End Sub

    Private Sub Form6_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Me.MouseUp
        ' Ends the drag, so later moves without a press leave the window where it is.
        myFormDragging = False
    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click
        PARTYBLaster.Show()
        Me.Hide()


    End Sub
End Class
