' Stand-in for Windows Media Player 12: the ActiveX control AxWMPLib.AxWindowsMediaPlayer that
' frmPlayer hosts, the WMPLib types modMediaPlayer reaches through it, and the "WMPlayer.OCX" object
' the splash screen asks for its version. There is no sound device here, so nothing is decoded:
' the player keeps the current playlist and media, moves playState and raises its events, and
' reads the media facts from the file through TagLibSharp.
Imports System.ComponentModel
Imports System.IO
Imports System.Runtime.InteropServices

Namespace Global.AxWMPLib

    Public Delegate Sub _WMPOCXEvents_PlayStateChangeEventHandler(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlayStateChangeEvent)
    Public Delegate Sub _WMPOCXEvents_MediaErrorEventHandler(ByVal sender As Object, ByVal e As _WMPOCXEvents_MediaErrorEvent)

    Public Class _WMPOCXEvents_PlayStateChangeEvent
    End Class

    Public Class _WMPOCXEvents_MediaErrorEvent
    End Class

    ''' <summary>
    ''' The player control. It is its own Ctlcontrols, mediaCollection and playlistCollection.
    ''' </summary>
    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize, WMPLib.IWMPControls, WMPLib.IWMPMediaCollection, WMPLib.IWMPPlaylistCollection

        Public Event PlayStateChange As _WMPOCXEvents_PlayStateChangeEventHandler
        Public Event MediaError As _WMPOCXEvents_MediaErrorEventHandler

        Private mediaCurrent As WMPLib.WMPMedia
        Private stateCurrent As WMPLib.WMPPlayState

        ' The designer hands over the state saved in the form's .resx; the stand-in keeps nothing in it.
        Public Property OcxState As AxHost.State
        Public Property Ctlenabled As Boolean
        Public Property currentPlaylist As WMPLib.IWMPPlaylist

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        ''' <summary>
        ''' Makes the file the current media; play() starts it.
        ''' </summary>
        Public WriteOnly Property URL As String
            Set(ByVal value As String)
                mediaCurrent = New WMPLib.WMPMedia(value)
            End Set
        End Property

        Public ReadOnly Property currentMedia As WMPLib.IWMPMedia
            Get
                Return mediaCurrent
            End Get
        End Property

        Public ReadOnly Property playState As WMPLib.WMPPlayState
            Get
                Return stateCurrent
            End Get
        End Property

        Public ReadOnly Property Ctlcontrols As WMPLib.IWMPControls
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property mediaCollection As WMPLib.IWMPMediaCollection
            Get
                Return Me
            End Get
        End Property

        Public ReadOnly Property playlistCollection As WMPLib.IWMPPlaylistCollection
            Get
                Return Me
            End Get
        End Property

        ''' <summary>
        ''' A file that is missing or that the player cannot read raises MediaError instead.
        ''' As the player does, PlayStateChange comes once the caller is done (through the
        ''' window's message queue when the window has one).
        ''' </summary>
        Private Sub play() Implements WMPLib.IWMPControls.play
            If mediaCurrent.tagFile Is Nothing Then
                RaiseEvent MediaError(Me, New _WMPOCXEvents_MediaErrorEvent)
            Else
                stateCurrent = WMPLib.WMPPlayState.wmppsPlaying
                If IsHandleCreated Then
                    BeginInvoke(New Action(Sub() RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent)))
                Else
                    RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent)
                End If
            End If
        End Sub

        Private Sub [stop]() Implements WMPLib.IWMPControls.stop
            stateCurrent = WMPLib.WMPPlayState.wmppsStopped
            RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent)
        End Sub

        Private Sub playItem(ByVal pIWMPMedia As WMPLib.IWMPMedia) Implements WMPLib.IWMPControls.playItem
            mediaCurrent = pIWMPMedia
            play()
        End Sub

        Private Function add(ByVal bstrURL As String) As WMPLib.IWMPMedia Implements WMPLib.IWMPMediaCollection.add
            Return New WMPLib.WMPMedia(bstrURL)
        End Function

        Private Function newPlaylist(ByVal bstrName As String) As WMPLib.IWMPPlaylist Implements WMPLib.IWMPPlaylistCollection.newPlaylist
            Return New WMPLib.WMPPlaylist(bstrName)
        End Function

    End Class

End Namespace

Namespace Global.WMPLib

    Public Enum WMPPlayState
        wmppsStopped = 1
        wmppsPlaying = 3
        wmppsBuffering = 6
        wmppsMediaEnded = 8
        wmppsReconnecting = 11
    End Enum

    Public Interface IWMPMedia
        Function getItemInfo(ByVal bstrItemName As String) As String
        ReadOnly Property duration As Double
        ReadOnly Property durationString As String
        Function isIdentical(ByVal pIWMPMedia As IWMPMedia) As Boolean
    End Interface

    Public Interface IWMPPlaylist
        ReadOnly Property count As Integer
        Default ReadOnly Property Item(ByVal lIndex As Integer) As IWMPMedia
        Sub insertItem(ByVal lIndex As Integer, ByVal pIWMPMedia As IWMPMedia)
    End Interface

    Public Interface IWMPControls
        Sub play()
        Sub [stop]()
        Sub playItem(ByVal pIWMPMedia As IWMPMedia)
    End Interface

    Public Interface IWMPMediaCollection
        Function add(ByVal bstrURL As String) As IWMPMedia
    End Interface

    Public Interface IWMPPlaylistCollection
        Function newPlaylist(ByVal bstrName As String) As IWMPPlaylist
    End Interface

    ''' <summary>
    ''' What CreateObject("WMPlayer.OCX") gives: the player reports version 12.
    ''' </summary>
    <ProgId("WMPlayer.OCX")>
    Public Class WindowsMediaPlayer
        Public ReadOnly Property versionInfo As String = "12.0.7601.17514"
    End Class

    ''' <summary>
    ''' One media file, its facts read once by TagLibSharp.
    ''' </summary>
    Friend Class WMPMedia
        Implements IWMPMedia

        Friend ReadOnly sourceURL As String
        ' Nothing when the file is missing or is not media TagLibSharp knows: it cannot be played.
        Friend ReadOnly tagFile As TagLib.File

        Friend Sub New(ByVal bstrURL As String)
            sourceURL = bstrURL
            If File.Exists(bstrURL) Then
                Try
                    tagFile = TagLib.File.Create(bstrURL)
                Catch ex As TagLib.UnsupportedFormatException
                Catch ex As TagLib.CorruptFileException
                End Try
            End If
        End Sub

        ''' <summary>
        ''' Title falls back to the file name, as the player shows an untagged file.
        ''' </summary>
        Public Function getItemInfo(ByVal bstrItemName As String) As String Implements IWMPMedia.getItemInfo
            Select Case bstrItemName
                Case "Artist"
                    If tagFile IsNot Nothing Then Return If(tagFile.Tag.JoinedPerformers, "")
                Case "Title"
                    If tagFile IsNot Nothing AndAlso Not String.IsNullOrEmpty(tagFile.Tag.Title) Then Return tagFile.Tag.Title
                    Return Path.GetFileNameWithoutExtension(sourceURL)
            End Select
            Return ""
        End Function

        ''' <summary>
        ''' Length in seconds.
        ''' </summary>
        Public ReadOnly Property duration As Double Implements IWMPMedia.duration
            Get
                If tagFile Is Nothing Then Return 0
                Return tagFile.Properties.Duration.TotalSeconds
            End Get
        End Property

        ''' <summary>
        ''' "mm:ss", or "hh:mm:ss" from an hour up.
        ''' </summary>
        Public ReadOnly Property durationString As String Implements IWMPMedia.durationString
            Get
                Dim tsLength As TimeSpan = TimeSpan.FromSeconds(Math.Round(duration))
                Return tsLength.ToString(If(tsLength.TotalHours >= 1, "hh\:mm\:ss", "mm\:ss"))
            End Get
        End Property

        Public Function isIdentical(ByVal pIWMPMedia As IWMPMedia) As Boolean Implements IWMPMedia.isIdentical
            Return pIWMPMedia Is Me
        End Function

    End Class

    ''' <summary>
    ''' A playlist the player saves, as it does, as &lt;My Music&gt;\Playlists\&lt;name&gt;.wpl, written
    ''' anew each time an item is inserted. Its default Item lets the late-bound sPlaylist(i) work.
    ''' </summary>
    Friend Class WMPPlaylist
        Implements IWMPPlaylist

        Private ReadOnly strName As String
        Private ReadOnly strFile As String
        Private ReadOnly lstMedia As New List(Of WMPMedia)

        Friend Sub New(ByVal bstrName As String)
            strName = bstrName
            strFile = Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.MyMusic), "Playlists", bstrName & ".wpl")
            Save()
        End Sub

        Public ReadOnly Property count As Integer Implements IWMPPlaylist.count
            Get
                Return lstMedia.Count
            End Get
        End Property

        Default Public ReadOnly Property Item(ByVal lIndex As Integer) As IWMPMedia Implements IWMPPlaylist.Item
            Get
                Return lstMedia(lIndex)
            End Get
        End Property

        Public Sub insertItem(ByVal lIndex As Integer, ByVal pIWMPMedia As IWMPMedia) Implements IWMPPlaylist.insertItem
            lstMedia.Insert(lIndex, pIWMPMedia)
            Save()
        End Sub

        Private Sub Save()
            Directory.CreateDirectory(Path.GetDirectoryName(strFile))
            Dim xDoc As New XDocument(New XProcessingInstruction("wpl", "version=""1.0"""),
                New XElement("smil",
                    New XElement("head", New XElement("title", strName)),
                    New XElement("body", New XElement("seq",
                        From m In lstMedia Select New XElement("media", New XAttribute("src", m.sourceURL))))))
            xDoc.Save(strFile)
        End Sub

    End Class

End Namespace
