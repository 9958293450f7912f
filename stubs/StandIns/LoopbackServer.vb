' The part the two stand-in servers share: a TCP listener on 127.0.0.1 that answers each client
' it accepts on a thread-pool thread.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading

Public MustInherit Class LoopbackServer
    Private ReadOnly listener As TcpListener

    ''' <summary>Listens on 127.0.0.1 at the port given (0: a free one).</summary>
    Protected Sub New(ByVal intPort As Integer)
        listener = New TcpListener(IPAddress.Loopback, intPort)
        listener.Start()
        Dim thread As New Thread(AddressOf AcceptLoop) With {.IsBackground = True}
        thread.Start()
    End Sub

    Public ReadOnly Property Port As Integer
        Get
            Return CType(listener.LocalEndpoint, IPEndPoint).Port
        End Get
    End Property

    Public Sub [Stop]()
        listener.Stop()
    End Sub

    Private Sub AcceptLoop()
        Try
            Do
                Dim client As TcpClient = listener.AcceptTcpClient()
                ThreadPool.QueueUserWorkItem(Sub() Answer(client))
            Loop
        Catch ex As SocketException
            ' Stopped
        Catch ex As ObjectDisposedException
        End Try
    End Sub

    ''' <summary>Serves one client; the client is closed afterwards.</summary>
    Protected MustOverride Sub Answer(ByVal client As TcpClient)

End Class
