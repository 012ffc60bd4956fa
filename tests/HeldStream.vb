Imports System.Net
Imports System.Net.Sockets
Imports System.Text
Imports System.Threading

''' <summary>
''' One HTTP stream on 127.0.0.1 that answers only once Release is called, so that the player
''' stays buffering until then.
''' </summary>
Friend NotInheritable Class HeldStream
    Implements IDisposable

    ''' <summary>
    ''' Port 0 lets the system choose a free loopback port, and the constructor reads the chosen
    ''' port back after Start to build Url.
    ''' </summary>
    Private ReadOnly Listener As New TcpListener(IPAddress.Loopback, 0)
    Private ReadOnly Released As New ManualResetEventSlim()
    Friend ReadOnly Url As String

    Friend Sub New()
        Listener.Start()
        Url = "http://127.0.0.1:" & DirectCast(Listener.LocalEndpoint, IPEndPoint).Port & "/live.mp3"
        Dim server As New Thread(AddressOf Serve) With {.IsBackground = True}
        server.Start()
    End Sub

    Private Sub Serve()
        ' When Dispose stops the listener, AcceptTcpClient or the stream throws, and the empty
        ' catches below swallow that so the background thread simply ends.
        Try
            Using client As TcpClient = Listener.AcceptTcpClient(), stream As NetworkStream = client.GetStream()
                Dim reader As New StreamReader(stream, Encoding.ASCII)
                ' The loop reads the request headers up to the blank line. At end of stream
                ' ReadLine gives Nothing, which Visual Basic compares equal to "", so the loop
                ' also ends there.
                While reader.ReadLine() <> ""
                End While
                ' The wait is capped at 30 s. The player's request has a 15 s timeout, so a test
                ' that releases later sees the open fail instead.
                Released.Wait(TimeSpan.FromSeconds(30))
                ' This is 32768 zero bytes, under the 64 KB the player reads, so the player's read
                ' loop stops at end of stream.
                Dim body(32767) As Byte
                Dim header As Byte() = Encoding.ASCII.GetBytes("HTTP/1.0 200 OK" & vbCrLf & "Content-Type: audio/mpeg" & vbCrLf &
                                                               "Content-Length: " & body.Length & vbCrLf & vbCrLf)
                stream.Write(header, 0, header.Length)
                stream.Write(body, 0, body.Length)
            End Using
        Catch ex As SocketException
        Catch ex As ObjectDisposedException
        Catch ex As IOException
        End Try
    End Sub

    Friend Sub Release()
        Released.Set()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        ' The event is set before the listener stops, so a serving thread that is still waiting
        ' answers at once instead of blocking for 30 s.
        Released.Set()
        Listener.Stop()
    End Sub

End Class
