' Accepts TCP connections on every IPv4 interface at port 51292 and hands each one to the open
' FrmConnection form. SpinUp starts a listening thread that binds the socket and begins an
' asynchronous accept. Each accept callback stores the new socket in _client, starts the next
' accept and signals tcpClientConnected. The listening thread then takes that socket, releases
' _clientTaken, wraps the socket in an encrypted ClsConnectionInfo and passes it to the form on
' the UI thread. Dispose closes the listener and aborts the thread.
Imports System.Net
Imports System.Net.Sockets
Imports System.Threading
Public Class ClsServer
    Implements IDisposable

#Region "Class variables/properties"

    Private log As New ClsLogging
    Private LocalIP As String = "0.0.0.0"
    Private DiagnosticsPort As UShort = 51292
    Private _listener As Socket
    Private _thread As Thread
    ''' <summary>
    ''' Passes one accepted socket from the callback thread to the listening thread. _clientTaken
    ''' starts signalled so the first callback can store its socket without waiting.
    ''' </summary>
    Private _client As Socket
    ' Set once the listening thread has taken _client, so the callback may store the next one.
    Private _clientTaken As New AutoResetEvent(True)
    ''' <summary>
    ''' Shared, so every instance of the class waits on and sets this same signal.
    ''' </summary>
    Public Shared tcpClientConnected As New ManualResetEvent(False)

#End Region

    Public Sub SpinUp()

        'Start a new thread to listen
        Try
            _thread = New Thread(New ThreadStart(AddressOf ThreadEntryPoint))
            _thread.Name = "Listening Thread"
            _thread.Start()
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try

    End Sub

    Protected Sub ThreadEntryPoint()

        Dim localEndpoint As IPEndPoint = Nothing

        'Start port sniffing
        Try
            _listener = New Socket(AddressFamily.InterNetwork, SocketType.Stream, ProtocolType.Tcp)

            localEndpoint = New IPEndPoint(IPAddress.Parse(LocalIP), DiagnosticsPort)
            _listener.Bind(localEndpoint)
            ' Up to 100 pending connections can queue before accepts are refused.
            _listener.Listen(100)
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try

        Try
            ' Callbacks run on thread-pool threads, and the listener is passed as state so each
            ' callback can call EndAccept on it.
            _listener.BeginAccept(New AsyncCallback(AddressOf AcceptTcpClientCallback), _listener)

            While True
                'Wait for a connection

                tcpClientConnected.WaitOne()
                ' A ManualResetEvent stays set after WaitOne, so without this reset the loop would
                ' handle the same client again.
                tcpClientConnected.Reset()
                Dim client As Socket = _client
                _clientTaken.Set()

                'Connect with the new client

                Dim c2 As New ClsConnectionInfo
                c2.Comm = New ClsComms
                c2.Comm.TCPPort = client
                c2.Comm.PortName = client.RemoteEndPoint.ToString
                c2.ConnectionName = client.RemoteEndPoint.ToString
                c2.ConnectionType = ClsGeneral.ConnectionType.TCP
                'Encrypt connection

                c2.Comm.EnableEncryption()

                UpdateUI(c2)

            End While

        Catch ex As ThreadAbortException

        Catch ex As Exception
            log.ErrorLogging(ex, "")
            MsgBox("Trouble Starting TCP Listener")
        End Try

    End Sub

    Protected Sub AcceptTcpClientCallback(ByVal ar As IAsyncResult)
        If Thread.CurrentThread.Name Is Nothing Then
            ' Pool threads are reused, and a thread's Name can only be set once, so the name is
            ' set only while it is still empty.
            Thread.CurrentThread.Name = "Incoming connection request" & Thread.CurrentThread.GetHashCode
        End If
        Try

            Dim listener As Socket = DirectCast(ar.AsyncState, Socket)
            Dim newClient As Socket = listener.EndAccept(ar)
            ' Blocks until the listening thread has copied the previous socket, so a quick second
            ' connection cannot overwrite _client before it is read.
            _clientTaken.WaitOne()
            _client = newClient

            'Continue listening for clients.
            listener.BeginAccept(New AsyncCallback(AddressOf AcceptTcpClientCallback), listener)

            'Signal the listening thread to continue.
            tcpClientConnected.Set()
        Catch ex As ObjectDisposedException

            'If closed unexpectedly
            _client = Nothing
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try

    End Sub

    Private Delegate Sub UpdateDelegate(
                                    Add_Remove As Integer,
                                    connection As ClsConnectionInfo)

    Private Sub UpdateUI(Connection As ClsConnectionInfo)
        Try
            Dim args(1) As Object
            args(0) = 0
            args(1) = Connection

            Dim frm As FrmConnection = DirectCast(My.Application.OpenForms("FrmConnection"), FrmConnection)
            If frm Is Nothing Then Connection.Comm.TCPPort.Close()
            ' Invoke runs the form's UpdateUI on the UI thread and blocks the listening thread
            ' until it returns.
            frm.Invoke(New UpdateDelegate(AddressOf frm.UpdateUI), args)
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

#Region "IDisposable Support"
    Public Sub Dispose() Implements IDisposable.Dispose
        ' Closing the listener makes the pending accept end with ObjectDisposedException, which
        ' the callback catches.
        If _listener IsNot Nothing Then _listener.Close()
        If _thread IsNot Nothing Then _thread.Abort()
        Finalize()
        GC.SuppressFinalize(Me)
    End Sub
#End Region
End Class
