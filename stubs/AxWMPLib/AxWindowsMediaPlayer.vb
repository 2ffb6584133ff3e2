' Stand-in for the Windows Media Player ActiveX control, which can't be had without COM. It holds
' only what DOM Player's forms call: it loads a file by URL, names it, measures a WAV file's length
' from its header, keeps the media collection and whether it is playing, paused or stopped. It
' makes no sound.
Namespace AxWMPLib

    Public Enum PlayState
        Stopped
        Paused
        Playing
    End Enum

    Public Class AxWindowsMediaPlayer
        Inherits Control

        Public ReadOnly Property currentMedia As New Media
        Public ReadOnly Property Ctlcontrols As New PlayerControls(currentMedia)
        Public ReadOnly Property settings As New PlayerSettings
        Public ReadOnly Property mediaCollection As New List(Of String)

        ''' <summary>
        ''' Setting it loads that file and, while settings.autoStart is on, starts it; "" unloads.
        ''' </summary>
        Public Property URL As String
            Get
                Return currentMedia.path
            End Get
            Set(ByVal value As String)
                currentMedia.path = If(value, "")
                Ctlcontrols.stop()
                If settings.autoStart Then Ctlcontrols.play()
            End Set
        End Property
    End Class

    Public Class Media
        Friend path As String = ""

        ''' <summary>The loaded file's name without its extension; "" when nothing is loaded.</summary>
        Public ReadOnly Property name As String
            Get
                Return System.IO.Path.GetFileNameWithoutExtension(path)
            End Get
        End Property

        ''' <summary>The length as mm:ss, read from a WAV file's header; "00:00" for other files.</summary>
        Public ReadOnly Property durationString As String
            Get
                Dim seconds As Long = 0
                If File.Exists(path) Then
                    Using reader As New BinaryReader(File.OpenRead(path))
                        If reader.BaseStream.Length >= 12 AndAlso Tag(reader) = "RIFF" Then
                            reader.ReadInt32()
                            If Tag(reader) = "WAVE" Then seconds = WaveSeconds(reader)
                        End If
                    End Using
                End If
                Return String.Format("{0:00}:{1:00}", seconds \ 60, seconds Mod 60)
            End Get
        End Property

        Private Shared Function Tag(ByVal reader As BinaryReader) As String
            Return System.Text.Encoding.ASCII.GetString(reader.ReadBytes(4))
        End Function

        ' Walks the chunks: the byte rate sits 8 bytes into "fmt ", and "data" holds the samples.
        Private Shared Function WaveSeconds(ByVal reader As BinaryReader) As Long
            Dim byteRate As Long = 0
            Do While reader.BaseStream.Length - reader.BaseStream.Position >= 8
                Dim chunk As String = Tag(reader)
                Dim size As Long = reader.ReadUInt32()
                Dim start As Long = reader.BaseStream.Position
                If chunk = "fmt " Then
                    reader.ReadInt32()
                    byteRate = reader.ReadInt32()
                ElseIf chunk = "data" Then
                    Return If(byteRate > 0, size \ byteRate, 0)
                End If
                reader.BaseStream.Position = start + size + (size And 1)
            Loop
            Return 0
        End Function
    End Class

    Public Class PlayerControls
        Private ReadOnly media As Media

        Public Property currentPosition As Double
        Public Property playState As PlayState = PlayState.Stopped

        Friend Sub New(ByVal media As Media)
            Me.media = media
        End Sub

        Public Sub play()
            If media.path <> "" Then playState = PlayState.Playing
        End Sub

        Public Sub pause()
            If playState = PlayState.Playing Then playState = PlayState.Paused
        End Sub

        Public Sub [stop]()
            playState = PlayState.Stopped
            currentPosition = 0
        End Sub
    End Class

    Public Class PlayerSettings
        Public Property autoStart As Boolean = True
    End Class

End Namespace
