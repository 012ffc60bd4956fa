' Stand-in for the Windows Media Player ActiveX control (AxWMPLib.AxWindowsMediaPlayer) and the
' WMPLib types the program names; Windows Media Player does not exist here. The control keeps the
' player's bookkeeping and raises its events. play() really opens the URL with
' System.Net.WebRequest and reads the start of the stream to measure it: on success the media
' opens and plays, on failure MediaError carries the exception's HResult and message. It plays no
' sound and draws no video.

Imports System.ComponentModel
Imports System.IO
Imports System.Net
Imports System.Threading
Imports WMPLib

Namespace WMPLib

    Public Enum WMPPlayState
        wmppsUndefined = 0
        wmppsStopped = 1
        wmppsPaused = 2
        wmppsPlaying = 3
        wmppsScanForward = 4
        wmppsScanReverse = 5
        wmppsBuffering = 6
        wmppsWaiting = 7
        wmppsMediaEnded = 8
        wmppsTransitioning = 9
        wmppsReady = 10
    End Enum

    Public Enum WMPOpenState
        ''' <summary>
        ''' Only two open states exist here, so OpenStateChange carries 0 on close and 13 once the
        ''' media has opened; the real WMPOpenState also has the states 1 to 12, and the real
        ''' control reports them while it opens media.
        ''' </summary>
        wmposUndefined = 0
        wmposMediaOpen = 13
    End Enum

    Public Interface IWMPErrorItem
        ReadOnly Property errorCode As Integer
        ReadOnly Property errorDescription As String
        ReadOnly Property customUrl As String
    End Interface

    Public Interface IWMPMedia2
        ReadOnly Property sourceURL As String
        ReadOnly Property name As String
        ReadOnly Property attributeCount As Integer
        Function getAttributeName(ByVal index As Integer) As String
        Function getItemInfo(ByVal attribute As String) As String
        ReadOnly Property [Error] As IWMPErrorItem
    End Interface

    Public Class ErrorItem
        Implements IWMPErrorItem

        Private ReadOnly mCode As Integer
        Private ReadOnly mDescription As String

        Public Sub New(ByVal code As Integer, ByVal description As String)
            mCode = code
            mDescription = description
        End Sub

        Public ReadOnly Property errorCode As Integer Implements IWMPErrorItem.errorCode
            Get
                Return mCode
            End Get
        End Property

        Public ReadOnly Property errorDescription As String Implements IWMPErrorItem.errorDescription
            Get
                Return mDescription
            End Get
        End Property

        Public ReadOnly Property customUrl As String Implements IWMPErrorItem.customUrl
            Get
                Return ""
            End Get
        End Property
    End Class

    ''' <summary>
    ''' A media item named after its URL, with the attributes SourceURL and Title.
    ''' </summary>
    Public Class Media
        Implements IWMPMedia2

        Private ReadOnly mUrl As String
        Private ReadOnly mName As String
        Private ReadOnly mError As IWMPErrorItem
        Private ReadOnly mAttributes As String() = {"SourceURL", "Title"}

        Public Sub New(ByVal url As String, ByVal failure As IWMPErrorItem)
            Dim address As Uri = Nothing
            mUrl = url
            mError = failure
            If Uri.TryCreate(url, UriKind.Absolute, address) Then
                mName = Path.GetFileNameWithoutExtension(address.AbsolutePath)
                If mName = "" Then mName = address.Host
            Else
                mName = url
            End If
        End Sub

        Public ReadOnly Property sourceURL As String Implements IWMPMedia2.sourceURL
            Get
                Return mUrl
            End Get
        End Property

        Public ReadOnly Property name As String Implements IWMPMedia2.name
            Get
                Return mName
            End Get
        End Property

        Public ReadOnly Property attributeCount As Integer Implements IWMPMedia2.attributeCount
            Get
                Return mAttributes.Length
            End Get
        End Property

        Public Function getAttributeName(ByVal index As Integer) As String Implements IWMPMedia2.getAttributeName
            Return mAttributes(index)
        End Function

        Public Function getItemInfo(ByVal attribute As String) As String Implements IWMPMedia2.getItemInfo
            Select Case attribute
                Case "SourceURL"
                    Return mUrl
                Case "Title"
                    Return mName
                Case Else
                    Return ""
            End Select
        End Function

        Public ReadOnly Property [Error] As IWMPErrorItem Implements IWMPMedia2.Error
            Get
                Return mError
            End Get
        End Property
    End Class

    Public Class Playlist
        Public Sub New(ByVal name As String)
            Me.name = name
        End Sub

        Public ReadOnly Property name As String
    End Class

    Public Class PlayerSettings
        Public Property mute As Boolean
        Public Property volume As Integer = 50
        Public Property enableErrorDialogs As Boolean = True
    End Class

    ''' <summary>
    ''' The figures measured while the stream was opened: the bytes and reads that arrived and the
    ''' time they took.
    ''' </summary>
    Public Class PlayerNetwork
        Public Property bufferingProgress As Integer
        Public Property bandWidth As Integer
        Public Property bitRate As Integer
        Public Property maxBitRate As Integer
        Public Property maxBandwidth As Integer
        Public Property receivedPackets As Integer
        Public Property lostPackets As Integer
        Public Property recoveredPackets As Integer
        Public Property receptionQuality As Integer
        Public Property sourceProtocol As String = ""

        Friend Sub Measure(ByVal url As String, ByVal bytes As Long, ByVal reads As Integer, ByVal seconds As Double)
            ' Every rate below is set to this one figure, bytes times eight over the elapsed
            ' seconds (at least 0.001): 65536 bytes in 2 s give 262144. The real control reports
            ' bandwidth, bit rate and their maxima separately, and here lostPackets and
            ' receptionQuality are fixed at 0 and 100.
            Dim bits As Integer = CInt(bytes * 8 / Math.Max(seconds, 0.001))
            bufferingProgress = 100
            bandWidth = bits
            bitRate = bits
            maxBitRate = bits
            maxBandwidth = bits
            receivedPackets = reads
            lostPackets = 0
            recoveredPackets = 0
            receptionQuality = 100
            sourceProtocol = New Uri(url).Scheme
        End Sub
    End Class

    Public Class PlayerControls
        Private ReadOnly mPlayer As AxWMPLib.AxWindowsMediaPlayer

        Friend Sub New(ByVal player As AxWMPLib.AxWindowsMediaPlayer)
            mPlayer = player
        End Sub

        Public Sub play()
            mPlayer.Open()
        End Sub

        Public Sub [stop]()
            mPlayer.Halt()
        End Sub

        ''' <summary>
        ''' "Play" is available while a URL is set, "Stop" while the media is opening or playing.
        ''' </summary>
        Public Function isAvailable(ByVal name As String) As Boolean
            ' Only "play" and "stop" are answered here, in any letter case, and every other name
            ' gives False; the real control also answers for its other commands, such as "pause".
            Select Case name.ToLowerInvariant()
                Case "play"
                    Return mPlayer.URL <> ""
                Case "stop"
                    Return mPlayer.playState = WMPPlayState.wmppsPlaying OrElse
                           mPlayer.playState = WMPPlayState.wmppsTransitioning
                Case Else
                    Return False
            End Select
        End Function

        ''' <summary>
        ''' Time since playing began, as mm:ss; empty while not playing.
        ''' </summary>
        Public ReadOnly Property currentPositionString As String
            Get
                If mPlayer.playState <> WMPPlayState.wmppsPlaying Then Return ""
                ' This is measured by the wall clock from the moment playing began, not from the
                ' position in the media as the real control does it.
                Dim elapsed As TimeSpan = DateTime.Now - mPlayer.PlayingSince
                Return String.Format("{0:00}:{1:00}", Math.Floor(elapsed.TotalMinutes), elapsed.Seconds)
            End Get
        End Property
    End Class

End Namespace

Namespace AxWMPLib

    Public Class _WMPOCXEvents_PlayStateChangeEvent
        Public newState As Integer

        Public Sub New(ByVal newState As Integer)
            Me.newState = newState
        End Sub
    End Class

    Public Class _WMPOCXEvents_OpenStateChangeEvent
        Public newState As Integer

        Public Sub New(ByVal newState As Integer)
            Me.newState = newState
        End Sub
    End Class

    Public Class _WMPOCXEvents_BufferingEvent
        Public start As Boolean

        Public Sub New(ByVal start As Boolean)
            Me.start = start
        End Sub
    End Class

    Public Class _WMPOCXEvents_MediaErrorEvent
        Public pMediaObject As Object

        Public Sub New(ByVal pMediaObject As Object)
            Me.pMediaObject = pMediaObject
        End Sub
    End Class

    Public Class _WMPOCXEvents_DoubleClickEvent
        Public nButton As Short
        Public nShiftState As Short
        Public fX As Integer
        Public fY As Integer

        Public Sub New(ByVal nButton As Short, ByVal nShiftState As Short, ByVal fX As Integer, ByVal fY As Integer)
            Me.nButton = nButton
            Me.nShiftState = nShiftState
            Me.fX = fX
            Me.fY = fY
        End Sub
    End Class

    Public Class AxWindowsMediaPlayer
        Inherits Control
        Implements ISupportInitialize

        Public Event PlayStateChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_PlayStateChangeEvent)
        Public Event OpenStateChange(ByVal sender As Object, ByVal e As _WMPOCXEvents_OpenStateChangeEvent)
        Public Event Buffering(ByVal sender As Object, ByVal e As _WMPOCXEvents_BufferingEvent)
        Public Event MediaError(ByVal sender As Object, ByVal e As _WMPOCXEvents_MediaErrorEvent)
        Public Event DoubleClickEvent(ByVal sender As Object, ByVal e As _WMPOCXEvents_DoubleClickEvent)

        Private mPlayState As WMPPlayState = WMPPlayState.wmppsUndefined
        Private mStatus As String = ""
        Private mMedia As Media
        ' Raised by every play, stop and close, so an open that finishes late is dropped.
        Private mTicket As Integer
        Friend PlayingSince As DateTime

        Public Sub New()
            BackColor = Color.Black
            Ctlcontrols = New PlayerControls(Me)
        End Sub

        Public Property URL As String = ""
        Public Property uiMode As String = "full"
        Public Property enableContextMenu As Boolean = True
        Public Property windowlessVideo As Boolean
        ''' <summary>
        ''' Here windowlessVideo and fullScreen are only stored and change nothing, whereas setting
        ''' fullScreen on the real control switches the video to full screen.
        ''' </summary>
        Public Property fullScreen As Boolean
        Public Property OcxState As AxHost.State
        ''' <summary>
        ''' Here this is a fixed version string; the real property reports the version of Windows
        ''' Media Player that is installed.
        ''' </summary>
        Public ReadOnly Property versionInfo As String = "12.0.7601.17514"
        Public ReadOnly Property settings As New PlayerSettings
        Public ReadOnly Property network As New PlayerNetwork
        Public ReadOnly Property Ctlcontrols As PlayerControls

        Public ReadOnly Property playState As WMPPlayState
            Get
                Return mPlayState
            End Get
        End Property

        Public ReadOnly Property status As String
            Get
                Return mStatus
            End Get
        End Property

        Public ReadOnly Property currentMedia As IWMPMedia2
            Get
                Return mMedia
            End Get
        End Property

        Public ReadOnly Property currentPlaylist As Playlist
            Get
                Return New Playlist(If(mMedia Is Nothing, "", mMedia.name))
            End Get
        End Property

        Public Sub close()
            Halt()
            mMedia = Nothing
            mStatus = "Closed"
            RaiseEvent OpenStateChange(Me, New _WMPOCXEvents_OpenStateChangeEvent(WMPOpenState.wmposUndefined))
        End Sub

        ''' <summary>
        ''' Starts opening URL: Buffering starts at once, and the rest follows on the control's
        ''' thread when the request is answered.
        ''' </summary>
        Friend Sub Open()
            If URL = "" OrElse mPlayState = WMPPlayState.wmppsPlaying OrElse
               mPlayState = WMPPlayState.wmppsTransitioning Then Exit Sub
            Dim address As String = URL
            mTicket += 1
            Dim ticket As Integer = mTicket
            ' Here the transitioning state is set without a PlayStateChange event, whereas the
            ' real control raises PlayStateChange with wmppsTransitioning while it opens media. So
            ' after play() the first PlayStateChange is playing on success, and none comes on
            ' failure.
            mPlayState = WMPPlayState.wmppsTransitioning
            mStatus = "Connecting"
            network.bufferingProgress = 0
            RaiseEvent Buffering(Me, New _WMPOCXEvents_BufferingEvent(True))

            If IsHandleCreated Then
                ThreadPool.QueueUserWorkItem(
                    Sub()
                        Dim result As DownloadResult = Download(address)
                        Try
                            BeginInvoke(New MethodInvoker(Sub() Opened(ticket, address, result)))
                        Catch ex As InvalidOperationException
                            ' The control was closed meanwhile.
                        End Try
                    End Sub)
            Else
                Opened(ticket, address, Download(address))
            End If
        End Sub

        Friend Sub Halt()
            mTicket += 1
            If mPlayState = WMPPlayState.wmppsPlaying OrElse mPlayState = WMPPlayState.wmppsTransitioning Then
                SetPlayState(WMPPlayState.wmppsStopped, "Stopped")
            End If
        End Sub

        Private Sub Opened(ByVal ticket As Integer, ByVal address As String, ByVal result As DownloadResult)
            If ticket <> mTicket Then Exit Sub
            If result.Failure Is Nothing Then
                network.Measure(address, result.Bytes, result.Reads, result.Seconds)
                RaiseEvent Buffering(Me, New _WMPOCXEvents_BufferingEvent(False))
                mMedia = New Media(address, Nothing)
                RaiseEvent OpenStateChange(Me, New _WMPOCXEvents_OpenStateChangeEvent(WMPOpenState.wmposMediaOpen))
                PlayingSince = DateTime.Now
                SetPlayState(WMPPlayState.wmppsPlaying, "Playing")
            Else
                mPlayState = WMPPlayState.wmppsStopped
                mStatus = "Stopped"
                RaiseEvent Buffering(Me, New _WMPOCXEvents_BufferingEvent(False))
                Dim failure As New ErrorItem(result.Failure.HResult, result.Failure.Message)
                RaiseEvent MediaError(Me, New _WMPOCXEvents_MediaErrorEvent(New Media(address, failure)))
            End If
        End Sub

        Private Sub SetPlayState(ByVal newState As WMPPlayState, ByVal newStatus As String)
            mPlayState = newState
            mStatus = newStatus
            RaiseEvent PlayStateChange(Me, New _WMPOCXEvents_PlayStateChangeEvent(newState))
        End Sub

        Private Class DownloadResult
            Public Failure As Exception
            Public Bytes As Long
            Public Reads As Integer
            Public Seconds As Double
        End Class

        ''' <summary>
        ''' Reads the first 64 KB of the stream, or what arrives within two seconds.
        ''' </summary>
        Private Shared Function Download(ByVal address As String) As DownloadResult
            Dim result As New DownloadResult
            Try
                Dim watch As Stopwatch = Stopwatch.StartNew()
                Dim request As WebRequest = WebRequest.Create(address)
                request.Timeout = 15000
                Using response As WebResponse = request.GetResponse(), stream As Stream = response.GetResponseStream()
                    Dim buffer(4095) As Byte
                    Dim count As Integer = stream.Read(buffer, 0, buffer.Length)
                    While count > 0
                        result.Bytes += count
                        result.Reads += 1
                        If result.Bytes >= 65536 OrElse watch.ElapsedMilliseconds >= 2000 Then Exit While
                        count = stream.Read(buffer, 0, buffer.Length)
                    End While
                End Using
                result.Seconds = watch.Elapsed.TotalSeconds
            Catch ex As Exception
                result.Failure = ex
            End Try
            Return result
        End Function

        Protected Overrides Sub OnMouseDoubleClick(ByVal e As MouseEventArgs)
            MyBase.OnMouseDoubleClick(e)
            ' Every double click is reported as button 1 with shift state 0, whatever mouse button
            ' or keys were used; the real event passes the actual button and modifier state.
            RaiseEvent DoubleClickEvent(Me, New _WMPOCXEvents_DoubleClickEvent(1, 0, e.X, e.Y))
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class

End Namespace
