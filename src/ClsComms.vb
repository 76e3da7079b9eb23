Imports System.IO.Ports
Imports System.Net.Sockets
Imports System.Text
Imports IRISToolbox.Renbelia.Dialler.Security
Imports System.Threading

Public Class ClsComms
    ''' <summary>
    ''' Shared logger for this connection; the catch blocks pass their exceptions to ErrorLogging,
    ''' and the event-log loop also writes DebugLogging lines through it.
    ''' </summary>
    Dim log As New ClsLogging
#Region "Class level variables"
    ''' <summary>
    ''' Serial port that this class uses to communicate.
    ''' </summary>
    Protected Friend SerialPort As New SerialPort
    ''' <summary>
    ''' TCP Port this class uses to communicate
    ''' </summary>
    Protected Friend TCPPort As Socket
    ''' <summary>
    ''' Name of current Serial port this class is using
    ''' </summary>
    Protected Friend PortName As String = ""
    ''' <summary>
    ''' Manual Reset Event to signal we have about to read from the stream
    ''' </summary>
    Dim ReceiveDone As New ManualResetEvent(False)

    ''' <summary>
    ''' Manual reset event that manages the shutting down of the connection
    ''' </summary>
    Friend ConnectionShuttingDown As New Threading.ManualResetEvent(False)

    ''' <summary>
    ''' ShutdownFlag, Used when changing Dataview tabs as a shortcut
    ''' </summary>
    Friend changingTab As Boolean = False
#End Region
#Region "Class level Events"
#Region "Wait Handles"
    ''' <summary>
    ''' Index 0 of DiagnosticEvents, and the stop signal for both the diagnostics loop and the
    ''' remote MMI loop. StopDiagnostics and StopMMI set it, and so does either loop when it times
    ''' out while the user is on another tab. The loop that sees it sends its stop command and then
    ''' resets it.
    ''' </summary>
    Friend EventStopDiagnostics As New ManualResetEvent(False)
    ''' <summary>
    ''' Index 1 of DiagnosticEvents, meaning that a command is waiting in CommandDiagnostics or
    ''' CommandMMI. StartMMI sets it itself after queuing its setup command, and the loops reset it
    ''' after sending.
    ''' </summary>
    Friend EventNewCommand As New ManualResetEvent(False)
    ''' <summary>
    ''' Index 2 of DiagnosticEvents. ReceiveDiagnosticCallback and ReceiveMMICallback set it after
    ''' each socket read, and StartMMI uses that signal to begin the next asynchronous receive.
    ''' </summary>
    Private EventReceiveData As New ManualResetEvent(False)
    ''' <summary>
    ''' Array of Events that we use to wait for Data
    ''' </summary>
    ''' <remarks></remarks>
    Private DataEvents() As ManualResetEvent = New ManualResetEvent() {ReceiveDone, ConnectionShuttingDown}
    ''' <summary>
    ''' Array of Events that we use to wait for Diagnostic data
    ''' </summary>
    ''' <remarks></remarks>
    Private DiagnosticEvents() As ManualResetEvent = New ManualResetEvent() {EventStopDiagnostics, EventNewCommand, EventReceiveData}
#End Region
    Dim LastPacketStamp As Long = 0
#End Region
#Region "Class level events (Eventlog)"
#Region "Wait handles"
    ''' <summary>
    ''' Event to signal we want to stop
    ''' </summary>
    Friend EventStopEventLog As New ManualResetEvent(False)
    ''' <summary>
    ''' Event to signal we have a new command
    ''' </summary>
    Friend EventNewEventCommand As New ManualResetEvent(False)
    ''' <summary>
    ''' Event to signal we have recieved data
    ''' </summary>
    Private EventReceiveEventData As New ManualResetEvent(False)
    ''' <summary>
    ''' Array of Events that we use to wait for Event log data
    ''' </summary>
    ''' <remarks></remarks>
    Private EventLogEvents() As ManualResetEvent = New ManualResetEvent() {EventStopEventLog, EventNewEventCommand, EventReceiveEventData}
#End Region
#End Region
#Region "Class level Variables (Telnet)"
    ''' <summary>
    ''' Set by ReceiveDiagnosticCallback when a received chunk contains "CONNECT"; that chunk is not
    ''' forwarded to the UI.
    ''' </summary>
    Private ConnectDone As New Threading.ManualResetEvent(False)
    Private SendDone As New Threading.ManualResetEvent(False)
    ''' <summary>
    ''' Shared response text. It is written by the serial read handlers under LockingObj, by the TCP
    ''' polling loop inside SendCommand and by ReceiveDiagnosticCallback. SendCommand clears it
    ''' after handing its value back, so each command starts from an empty reply.
    ''' </summary>
    Private ReceivedData As String = ""
#End Region
#Region "Supporting Variables"

#End Region
#Region "Class level Variables"
    ''' <summary>
    ''' Lock shared by SerialComms_DataReceived, RecieveSerialData and ReceiveDiagnosticCallback
    ''' around their writes to ReceivedData.
    ''' </summary>
    Private LockingObj As New Object()

#End Region

#Region "Events"
    ''' <summary>
    ''' Disconnect Request Evet
    ''' </summary>
    ''' <remarks></remarks>
    Protected Friend Event Disconnect()
    ''' <summary>
    ''' Every method in this class that needs a form declares its own local f, so this field is
    ''' shadowed wherever a form is used.
    ''' </summary>
    Dim f As FrmConfiguration
    ''' <summary>
    ''' Update Connections UI method
    ''' </summary>
    ''' <param name="message"></param>
    ''' <remarks></remarks>
    Private Event UpdateInterface(ByVal message As String)
    ''' <summary>
    ''' Matches the one-argument ReturnData method on FrmConfiguration, so strings or byte arrays
    ''' can be marshalled to the form's UI thread with Invoke or BeginInvoke.
    ''' </summary>
    Delegate Sub DelegateReturnData(ByVal Data As Object)
#End Region
#Region "Collections"
    ''' <summary>
    ''' Diagnostics command queue, read from index 0 by StartDiagnostics. StartDiagnostics replaces
    ''' it with a new synchronized list when it starts, so anything added before then is dropped.
    ''' </summary>
    Protected Friend CommandDiagnostics As ArrayList = ArrayList.Synchronized(New ArrayList)
    ''' <summary>
    ''' Event-log command queue consumed by StartEvent, which likewise replaces it with a new list
    ''' on entry.
    ''' </summary>
    Protected Friend CommandEvent As ArrayList = ArrayList.Synchronized(New ArrayList)
    Protected Friend CommandFIFO As Queue = Queue.Synchronized(New Queue)
    ''' <summary>
    ''' Remote MMI command queue consumed by StartMMI. Entries are stored without a line ending, and
    ''' StartMMI appends vbCrLf when it sends them.
    ''' </summary>
    Protected Friend CommandMMI As ArrayList = ArrayList.Synchronized(New ArrayList)
#End Region
#Region "Remote MMI Class Level"
    Dim remoteMmiBuffer(4096) As Byte
    Dim remoteMmiBufferPointer As Int16 = 0
#End Region
#Region "Encryption variables"
    ''' <summary>
    ''' boolean to tell us we are encrypted
    ''' </summary>
    Dim isEncrypted As Boolean = False

    '''<summary>RC4 key </summary>
    Dim key As String = ""
    ''' <summary>
    ''' Random key bytes from RC4.GenerateKey. They are passed again on every Encrypt and Decrypt
    ''' call, alongside the RC4 instance that performs the call.
    ''' </summary>
    Dim keyBytes As Byte()
    '''<summary>RC4 encypter </summary>
    Dim sendRc4 As RC4
    ''' <summary>
    ''' Built from the same key as sendRc4 but kept as a separate instance. Incoming data is
    ''' decrypted only through this one, and outgoing data only through sendRc4.
    ''' </summary>
    Dim receiveRc4 As RC4


#End Region
#Region "Class Level TCP Variables"
    ''' <summary>
    ''' TcpClient object for the connection
    ''' </summary>
    ''' <remarks></remarks>
    Dim tcpClient As TcpClient
#End Region
#Region "Stream variables"
    ''' <summary>
    ''' StartStream sets this and StopStream clears it. StreamData re-arms its asynchronous receive
    ''' only while it is True, so clearing it ends the stream after the pending read completes.
    ''' </summary>
    Dim StreamEnabled As Boolean = False
#End Region
#Region "MMI Variables"
    Dim MMIBuildBuffer As New List(Of Byte)
#End Region
    Dim strfile As String = Environment.GetFolderPath(Environment.SpecialFolder.UserProfile) & "\jdoe_toolbox.txt"
#Region "Encryption Functions"


    ''' <summary>
    ''' Function that performs the RC4 encryption
    ''' </summary>
    Function EnableEncryption() As Boolean
        'Generate a random key
        If Not isEncrypted Then
            ' A key is generated only on the first successful call. Once isEncrypted is True the
            ' whole block is skipped and the function returns True without touching the key.
            keyBytes = RC4.GenerateKey()
            ' BitConverter joins bytes as hex pairs with dashes, which are stripped here; for
            ' example the bytes 0A and FF become "0A-FF" and then "0AFF". This hex text is what is
            ' sent to the device.
            key = BitConverter.ToString(keyBytes).Replace("-", String.Empty)

            'Generate the RC4 decrypter with the random key
            sendRc4 = New RC4(keyBytes)
            ' Both directions get an instance now, before the device has agreed. They are used
            ' only after isEncrypted becomes True.
            receiveRc4 = New RC4(keyBytes)
            'Send the command to encrypt
            Dim Response As String = SendCommand("AT%M15=""" & key & """" & vbCrLf, 2, True, 200)

            ' The key command goes out in plain text because isEncrypted is still False at that
            ' point. On the unencrypted TCP path SendCommand masks it in the trace. The literal 2
            ' is passed as ConnectedBy. Encryption counts as accepted if the reply contains either
            ' "ACCEPTED" or "99".
            If Response IsNot Nothing AndAlso (Response.Contains("ACCEPTED") Or Response.Contains("99")) Then
                ' From here on, SendCommand and the command loops route TCP traffic through
                ' sendRc4 and receiveRc4.
                isEncrypted = True
            End If
            ' After a 500 ms pause, an "AT" is sent whose reply is ignored. Once encryption is
            ' accepted, this is the first command to go out through sendRc4.
            System.Threading.Thread.Sleep(500)
            Response = SendCommand("AT" & vbCrLf, 2)

        End If
        ' True only if the device accepted the key during this call or an earlier one.
        EnableEncryption = isEncrypted
    End Function
#End Region
#Region "Connection methods"
    ''' <summary>
    ''' Opens the SerialPort.
    ''' </summary>
    ''' <param name="Port">Serial Port to open up</param>
    ''' <param name="ConnectedBy">Connection mehtod</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function OpenSerialPort(ByVal Port As String, ByVal ConnectedBy As Int16) As Boolean
        ' Returns True only after the port has opened. Exceptions caught below either return False
        ' explicitly or leave the Boolean default of False.
        Try
            ' A new SerialPort replaces the field on each call, so any previous instance and its
            ' DataReceived handler are no longer referenced here.
            SerialPort = New SerialPort
            ' Gives the driver an 8192-byte receive buffer, so a 4096-byte high-resolution MMI
            ' frame fits while it waits to be read.
            SerialPort.ReadBufferSize = 8192
            SerialPort.PortName = Port

            ' The handler is attached before Open, so data that arrives as soon as the port opens
            ' is delivered to SerialComms_DataReceived.
            AddHandler SerialPort.DataReceived, AddressOf SerialComms_DataReceived
            If SerialPort.IsOpen = False Then
                ' Only Alt_USB gets explicit line settings, with the baud rate taken from the open
                ' FrmConnection form. Other connection types keep the SerialPort defaults.
                If ConnectedBy = ClsGeneral.ConnectionType.Alt_USB Then
                    Dim f As FrmConnection = My.Application.OpenForms.Item("FrmConnection")
                    SerialPort.BaudRate = f.Baud_Rate
                    SerialPort.DataBits = 8
                    SerialPort.Handshake = Handshake.None
                    SerialPort.Parity = Parity.None
                    SerialPort.StopBits = 1

                End If
                ' Open throws IOException or UnauthorizedAccessException when the port is missing
                ' or busy; those cases are handled by the catches below.
                SerialPort.Open()
                'Set Connections UI to green
                UpdateConnectionsUI(Port, 2)
                OpenSerialPort = True
            End If

        Catch ex As System.IO.IOException

            ' The match is on the framework's English message text, so this cleanup and message
            ' box run only when that exact wording appears. Any other IOException returns False
            ' silently.
            If ex.Message.Contains("The port '" & SerialPort.PortName & "' does not exist") Then
                RemoveHandler SerialPort.DataReceived, AddressOf SerialComms_DataReceived
                SerialPort.Close()
                SerialPort.Dispose()
                MsgBox("There has been a problem trying to connect to the Device on " & SerialPort.PortName & " .Please disconnect and reconnect your Iris unit")

            End If

        Catch ex As UnauthorizedAccessException
            If ex.Message.Contains("Access to the port '" & SerialPort.PortName & "' is denied") Then
                MsgBox("Port " & SerialPort.PortName & " appears to be in use use by another process or device.  Please use another port")

            End If

            ' A busy port returns False whether or not the message text matched.
            Return False

        Catch ex As Exception

            log.ErrorLogging(ex, "")
            Return False

        End Try
    End Function
    ''' <summary>
    '''  Opens the Telnet Port
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Public Function OpenIPPort() As Boolean

        ' Nothing is opened here. An existing connected TCPPort is wrapped in a StateObject and
        ' its remote endpoint is read, and any exception on the way is logged and returns False.
        Try
            'Establish the state object
            Dim state As New StateObject(TCPPort)
            'Set the Connections UI
            UpdateConnectionsUI(state.workSocket.RemoteEndPoint.ToString, 2)
            ' The remote endpoint text is used as the connection name when the row in
            ' FrmConnection is updated.
            Return True
        Catch ex As Exception
            log.ErrorLogging(ex, "")
            Return False
        End Try
    End Function
    ''' <summary>
    ''' Closes the Serial Port
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub CloseSerialPort()

        ' The connection row is switched to state 1 before the port closes, so the UI is updated
        ' even if Close fails.
        Try
            UpdateConnectionsUI(SerialPort.PortName, 1)
            ' An IOException from Close is swallowed without logging, and other exceptions are
            ' logged.
            SerialPort.Close()

        Catch ex As System.IO.IOException

        Catch ex As Exception
            log.ErrorLogging(ex, "")
        Finally
            ' Dispose sits in Finally, so it runs even when Close threw.
            SerialPort.Dispose()
        End Try

    End Sub
#End Region
#Region "Send Commands"
    ''' <summary>
    ''' Sends a command to the current connection
    ''' </summary>
    ''' <param name="command">Command to send</param>
    ''' <param name="ConnectedBy">Connection product code</param>
    ''' <param name="WaitForResponse">Should we wait for a response</param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Friend Function SendCommand(ByVal command As String, ByVal ConnectedBy As Int16, Optional ByVal WaitForResponse As Boolean = True, Optional ByVal time As Int32 = 200) As String
        ' The current tab is read once, before sending, and decides below whether a reply is
        ' waited for.
        Dim currentTAB As String
        ' While a tab change is in progress the command is not sent at all and Nothing is
        ' returned.
        If changingTab Then Return Nothing Else currentTAB = CurrentTabName(ConnectedBy)

        Try
            ' USB and Alt_USB share the serial path. TCP has its own path, and any other
            ' ConnectedBy value sends nothing.
            If ConnectedBy = ClsGeneral.ConnectionType.USB Or ConnectedBy = ClsGeneral.ConnectionType.Alt_USB Then
                Trace.WriteLine("Serial Message sent: " & command.Replace(vbCrLf, ""))
                'SEND THE MESSAGE using the USB connection
                If SerialPort.IsOpen Then

                    ' Unread input is discarded first, so the reply collected by the DataReceived
                    ' handler holds only bytes that arrive after this command.
                    SerialPort.DiscardInBuffer()
                    SerialPort.Write(command)
                End If
            ElseIf ConnectedBy = ClsGeneral.ConnectionType.TCP Then
                'If  encrytped
                If isEncrypted Then
                    ' Encrypt receives keyBytes and the command string, and the ciphertext goes
                    ' out in a single Send.
                    TCPPort.Send(sendRc4.Encrypt(keyBytes, command))
                    Trace.WriteLine("Encrypted TCP Message sent: " & command.Replace(vbCrLf, ""))
                Else
                    ' Send the data through the socket.
                    TCPPort.Send(System.Text.Encoding.ASCII.GetBytes(command))

                    ' The key-exchange command carries the hex key, so only its prefix is traced.
                    If command.StartsWith("AT%M15=") Then
                        Trace.WriteLine("TCP Message sent: AT%M15=***")
                    Else
                        Trace.WriteLine("TCP Message sent: " & command.Replace(vbCrLf, ""))
                    End If

                End If
                ' The pause of `time` milliseconds (200 by default) applies only after TCP sends.
                ' It gives the device time to reply before the polling loop below starts.
                System.Threading.Thread.Sleep(time)
            End If
            ' On the diagnostics, remote MMI and event tabs no reply is awaited and the function
            ' ends returning Nothing. On those tabs incoming data goes to the form through
            ' ReadFromSerialPort or the receive callbacks.
            If WaitForResponse Then
                If (currentTAB Is "TabPageDiagnostics" Or currentTAB Is "TabPageRemoteMMI" Or currentTAB Is "TabPageEvent") Then
                Else
                    'Wait for a message to be recieved, or shutdown event to happen
                    If ConnectedBy = ClsGeneral.ConnectionType.USB Or ConnectedBy = ClsGeneral.ConnectionType.Alt_USB Then
                        ' The event is reset before waiting, so a signal left over from an earlier
                        ' read cannot satisfy this wait.
                        ReceiveDone.Reset()
                        ' WaitAny returns 0 when the DataReceived handler signals ReceiveDone, 1
                        ' when ConnectionShuttingDown is set, and 258 (WaitHandle.WaitTimeout)
                        ' after 5 seconds.
                        Dim wait As Int16 = WaitHandle.WaitAny(DataEvents, 5000, False)
                        'Data has been received, return it
                        If wait = 0 Then
                            ' ReadFromSerialPort returns Nothing on the diagnostics and event
                            ' tabs, and the handler stores that value, so it is turned back into
                            ' an empty string here.
                            If ReceivedData Is Nothing Then
                                ReceivedData = ""
                            End If
                            Trace.WriteLine("Message received: " & ReceivedData.Replace(vbCrLf, ""))
                            Trace.WriteLine("")
                            ' Every serial reply without "OK" becomes "ERROR", except the reply to
                            ' "AT&V". A reply to "AT&V" longer than 50 characters is kept and "OK"
                            ' is appended; for example, 120 characters of settings become that
                            ' text plus CRLF OK CRLF, while 40 characters become "ERROR".
                            If Not ReceivedData.Contains("OK") Then
                                If command = "AT&V" & vbCrLf Then
                                    If ReceivedData.Length <= 50 Then
                                        ReceivedData = "ERROR"
                                    Else
                                        ReceivedData += vbCrLf & "OK" & vbCrLf
                                    End If
                                Else
                                    ReceivedData = "ERROR"
                                End If

                            End If

                            'connection is shutting down
                        ElseIf wait = 1 Then
                            ' A shutdown in progress returns Nothing and leaves ReceivedData as it
                            ' is.
                            Return Nothing
                        ElseIf wait = 258 Then

                            ' On a timeout the user is told, the port is closed, and the
                            ' FrmConfiguration named after the port is closed on its UI thread.
                            ' The function then returns whatever ReceivedData holds at that
                            ' moment.
                            MsgBox("No response from device on : " & SerialPort.PortName & ".  Connection shutting down")

                            Try
                                SerialPort.Close()
                            Catch ex As Exception
                            Finally
                                Dim f As FrmConfiguration = My.Application.OpenForms.Item(Me.SerialPort.PortName)
                                If f IsNot Nothing Then
                                    If f.InvokeRequired Then
                                        f.Invoke(New ShutdownDelegate(AddressOf f.Close))
                                    Else
                                        f.Close()
                                    End If
                                End If
                            End Try
                        End If
                        ' The reply is handed back, and the shared buffer is cleared so the next
                        ' command starts empty.
                        SendCommand = ReceivedData

                        ReceivedData = ""
                    Else
                        'Build a state object
                        Dim state = New StateObject(TCPPort)
                        Dim bytesReceived As Int16 = 0
                        ' The 10-second timeout applies to each blocking Receive call below.
                        TCPPort.ReceiveTimeout = 10000
                        ReceivedData = ""

                        ' Up to six rounds (attempts 0 to 5). Each round drains the bytes already
                        ' available, checks for a terminator, and sleeps one second if none is
                        ' found. For example, a reply that arrives 2.5 s after the send is first
                        ' seen in round 3.
                        For attemps As Integer = 0 To 5
                            ' Available is an Integer, and it converts to True whenever it is
                            ' nonzero.
                            While TCPPort.Available
                                ' Reads at most 8192 bytes per call, which fits the Int16 counter.
                                ' Only the received prefix is copied out for decoding.
                                bytesReceived = TCPPort.Receive(state.buffer, 8192, SocketFlags.None)
                                Dim message(bytesReceived - 1) As Byte

                                Array.ConstrainedCopy(state.buffer, 0, message, 0, bytesReceived)
                                'TCP Connection response, customised
                                If isEncrypted Then
                                    ' Encrypted chunks are decrypted in the order they arrive and
                                    ' appended without trimming. Unencrypted chunks have leading
                                    ' and trailing spaces removed by Trim before they are
                                    ' appended.
                                    ReceivedData += Encoding.ASCII.GetString(receiveRc4.Decrypt(keyBytes, message))
                                    Trace.WriteLine("Enc Message received: " & ReceivedData.Replace(vbCrLf, ""))
                                Else
                                    ReceivedData += Trim(Encoding.ASCII.GetString(message))

                                    Trace.WriteLine("Message received: " & ReceivedData.Replace(vbCrLf, ""))
                                End If
                            End While


                            ' The loop stops early on "OK" followed by CRLF, "ERROR" or
                            ' "ACCEPTED".
                            If ReceivedData.Contains("OK" & vbCrLf) Or ReceivedData.Contains("ERROR") Or ReceivedData.Contains("ACCEPTED") Then
                                Exit For
                            Else
                                ' A tab change during the wait abandons the reply and returns
                                ' Nothing.
                                If changingTab Then Return Nothing
                                Trace.WriteLine("Waiting")
                                System.Threading.Thread.Sleep(1000)
                            End If

                        Next
                        If changingTab Then Return Nothing
                        ' After polling ends, any reply without "OK" or "ACCEPTED" becomes
                        ' "ERROR"; this includes an empty reply after six rounds or one that
                        ' contained only ERROR.
                        If Not (ReceivedData.Contains("OK") Or ReceivedData.Contains("ACCEPTED")) Then ReceivedData = "ERROR"
                        SendCommand = ReceivedData

                        ReceivedData = ""
                    End If
                End If
            ElseIf WaitForResponse = False Then
                ' With WaitForResponse False the command has already gone out, and Nothing is
                ' returned at once.
                Return Nothing
            End If

        Catch ex As UnauthorizedAccessException

            ' Losing access to the port is treated as a lost connection. The serial port is
            ' closed, and the form keyed by the serial port name is closed on its UI thread.
            MsgBox("Connection Lost")
            Try
                SerialPort.Close()

            Catch exx As Exception
            Finally

                Dim f As FrmConfiguration = My.Application.OpenForms.Item(Me.SerialPort.PortName)
                If f IsNot Nothing Then
                    If f.InvokeRequired Then
                        f.Invoke(New ShutdownDelegate(AddressOf f.Close))
                    Else
                        f.Close()
                    End If
                End If

            End Try
        Catch ex As IO.IOException
            ' Only this exact message text triggers the cleanup. Any other IOException is
            ' swallowed and the function returns Nothing.
            If ex.Message.Contains("The device is not connected.") Then
                MsgBox("Serial Connection Lost")
                Try
                    SerialPort.Close()

                Catch exx As Exception
                Finally

                    Dim f As FrmConfiguration = My.Application.OpenForms.Item(Me.SerialPort.PortName)
                    If f.InvokeRequired Then
                        f.Invoke(New ShutdownDelegate(AddressOf f.Close))
                    Else
                        f.Close()
                    End If

                End Try

            End If
        Catch ex As SocketException
            ' Only a socket timeout produces a message box. Other socket errors return Nothing
            ' without a message.
            If ex.SocketErrorCode = SocketError.TimedOut Then
                MsgBox("No response to command: " & command)
            End If
        Catch ex As Exception
            ' Anything else is logged and the caller gets Nothing, just as it does for a shutdown
            ' or a tab change.
            log.ErrorLogging(ex, "")
            Return Nothing
        End Try

    End Function
#End Region
#Region "Data Received Events"
    ''' <summary>
    ''' Handles data received back over a serial port
    ''' </summary>
    ''' <param name="sender">object</param>
    ''' <param name="e">SerialDataReceivedEventArgs</param>
    ''' <remarks></remarks>
    Private Sub SerialComms_DataReceived(ByVal sender As Object, ByVal e As System.IO.Ports.SerialDataReceivedEventArgs)

        ' Runs on the serial port's event thread each time bytes arrive. ReadFromSerialPort
        ' decides from the current tab whether the bytes go straight to the form or become the
        ' reply SendCommand is waiting for.
        Try
            'Using SyncLock to ensure only one thread can access ReadFromSerialPort at a time
            Trace.WriteLine("Serial data received")
            Dim obj As Object = LockingObj
            SyncLock obj
                ReceivedData = ReadFromSerialPort()
            End SyncLock
            ' Setting ReceiveDone releases the WaitAny in SendCommand. It is set even when
            ' ReadFromSerialPort returned Nothing because the data went to the form.
            ReceiveDone.Set()


        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub
    ''' <summary>
    ''' Handles data received back over a serial port
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub RecieveSerialData()
        ' Performs the same read, store and signal steps as SerialComms_DataReceived, without
        ' needing event arguments.
        Try
            'Using SyncLock to ensure only one thread can access ReadFromSerialPort at a time
            Trace.WriteLine("Serial data received")
            Dim obj As Object = LockingObj
            SyncLock obj
                ReceivedData = ReadFromSerialPort()
            End SyncLock
            ReceiveDone.Set()


        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub
    ''' <summary>
    ''' Handles data being received from a telnet connection
    ''' </summary>
    ''' <remarks></remarks>
    Private Sub ReceiveDiagnosticCallback(ByVal ar As IAsyncResult)
        ' Retrieve the state object and the client socket 
        ' from the asynchronous state object.
        Dim state As StateObject = CType(ar.AsyncState, StateObject)
        ' The asynchronous state must be a StateObject whose workSocket is the socket the receive
        ' was started on.
        Dim client As Socket = state.workSocket

        ' Read data from the remote device.
        Dim data As String = ""
        Dim bytesReceived As Integer = 0

        Try
            ' EndReceive is called under a lock on the socket object itself.
            SyncLock client
                bytesReceived = client.EndReceive(ar)
            End SyncLock
            ' Signalled before the bytes are processed, so a waiting loop wakes even when zero
            ' bytes were read.
            EventReceiveData.Set()

            ' A read of zero bytes means the remote side closed the connection, so cleanup starts
            ' on a background thread.
            If bytesReceived > 0 Then

                ' Sized to the exact byte count, so only the received part of the 8192-byte state
                ' buffer is decoded.
                Dim Message(bytesReceived - 1) As Byte

                Array.ConstrainedCopy(state.buffer, 0, Message, 0, bytesReceived)

                ' TCP Connection response, customised
                If isEncrypted Then
                    data = Encoding.ASCII.GetString(receiveRc4.Decrypt(keyBytes, Message))
                    Trace.WriteLine("Decrypted 2 to: " & ReceivedData.Replace(vbCrLf, ""))
                Else
                    data = Encoding.ASCII.GetString(Message)
                End If

                ' Uses the same lock as the serial handlers, so appends here cannot interleave
                ' with their writes to ReceivedData.
                Monitor.Enter(LockingObj)
                ReceivedData = ReceivedData & data
                Monitor.Exit(LockingObj)

                ' A chunk containing "CONNECT" signals ConnectDone and is not forwarded. Other
                ' chunks go to UpdateUI on a new background thread as the copied byte array, so
                ' UpdateUI's array branch can handle MMI frames.
                If data.Contains("CONNECT") Then
                    ConnectDone.Set()
                Else
                    Dim t As New Thread(AddressOf UpdateUI)
                    t.IsBackground = True
                    t.Name = "Updating Terminal Window"
                    t.Start(Message)

                End If
            Else
                ' Disconnecting runs on its own background thread. Disconnecting only closes the
                ' form when it is called off the UI thread.
                Dim t As New Thread(AddressOf Disconnecting)
                t.IsBackground = True
                t.Name = "Disconnecting"
                t.Start()
            End If

        Catch ex As SocketException
            ' OperationAborted is raised when the socket is closed locally while a read is
            ' pending, and it is ignored. Other socket errors raise Disconnect.
            If ex.SocketErrorCode = SocketError.OperationAborted Then
            ElseIf ex IsNot Nothing Then
                RaiseEvent Disconnect()
            End If
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub
#End Region
#Region "Stream Methods"
    ''' <summary>
    ''' Starts the continuous TCP read used by the diagnostics and event-log loops. StreamData
    ''' handles each completion and starts the next read itself.
    ''' </summary>
    Private Sub StartStream()
        Try
            StreamEnabled = True
            Dim state = New StateObject(TCPPort)
            ' The first asynchronous read goes into a new StateObject buffer of up to 8192 bytes.
            TCPPort.BeginReceive(state.buffer, 0, 8192, SocketFlags.None, AddressOf StreamData, state)

        Catch ex As ThreadAbortException

        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub
    ''' <summary>
    ''' Only the flag is cleared. A pending read still completes, and StreamData then does not start
    ''' another.
    ''' </summary>
    Private Sub StopStream()
        StreamEnabled = False

    End Sub
    ''' <summary>
    ''' Closes any stream
    ''' </summary>
    ''' <param name="ar"></param>
    ''' <remarks></remarks>
    Sub CloseStream(ByVal ar As IAsyncResult)
        ' Completes a pending asynchronous read and ignores any error from it.
        Try
            TCPPort.EndReceive(ar)
        Catch ex As Exception

        End Try

    End Sub
    ''' <summary>
    ''' Each completion first processes the bytes of the finished read and then drains anything
    ''' already waiting on the socket. In Finally it starts the next read while StreamEnabled is
    ''' True and TCPPort is set.
    ''' </summary>
    Private Sub StreamData(ByVal ar As IAsyncResult)
        Try


            ' Retrieve the state object and the client socket 
            ' from the asynchronous state object.
            Dim state As StateObject = CType(ar.AsyncState, StateObject)
            Dim client As Socket = state.workSocket

            Try
                ' Errors from EndReceive are swallowed by this inner Try, so the draining step
                ' below still runs.
                Dim bytesReceived As Integer = client.EndReceive(ar)

                If bytesReceived > 0 Then

                    Dim message(bytesReceived - 1) As Byte

                    Array.ConstrainedCopy(state.buffer, 0, message, 0, bytesReceived)

                    ' TCP Connection response, customised
                    ProcessMessage(message)

                End If
            Catch ex As Exception
            End Try


            'Process all remaining data on socket
            Try

                ' A new TcpClient wraps the same socket on each completion, only to obtain a
                ' NetworkStream for draining.
                tcpClient = New TcpClient
                tcpClient.Client = client

                Dim stream As NetworkStream = tcpClient.GetStream()

                ' Each pass sizes an array to the bytes available, reads them and processes them,
                ' then waits 100 ms. Bytes that arrive within that gap are picked up by the next
                ' pass.
                While tcpClient.Available > 0

                    Try
                        ' Buffer to store the response bytes.
                        Dim message(tcpClient.Available - 1) As Byte
                        ' Read the first batch of the TcpServer response bytes.
                        stream.Read(message, 0, tcpClient.Available)
                        ProcessMessage(message)

                    Catch ex As Exception
                        ' A failed read ends the draining. The next read is still started in
                        ' Finally.
                        Exit While
                    End Try
                    Threading.Thread.Sleep(100)
                End While

            Catch ex As Exception
                log.ErrorLogging(ex, "")
            End Try

        Catch ex As ThreadAbortException

        Catch ex As SocketException
            If ex IsNot Nothing And ex.SocketErrorCode <> SocketError.OperationAborted Then
                RaiseEvent Disconnect()
            Else

            End If

        Catch ex As Exception
            log.ErrorLogging(ex, "")
        Finally

            'Restart if there is a connection
            If TCPPort IsNot Nothing Then
                ' Re-arming here keeps the stream running after successful, empty or failed reads
                ' alike. It stops once StopStream clears the flag or Disconnecting sets TCPPort to
                ' Nothing.
                Dim state = New StateObject(TCPPort)
                If StreamEnabled Then
                    Try
                        TCPPort.BeginReceive(state.buffer, 0, 8192, SocketFlags.None, AddressOf StreamData, state)
                    Catch ex As Exception
                        log.ErrorLogging(ex, "")
                    End Try
                End If
            End If

        End Try
    End Sub
#End Region
#Region "Message Processing"
    ''' <summary>
    ''' Runs on the receiving callback itself, so chunks are decrypted and shown one at a time in
    ''' the order they arrive: the RC4 stream must decrypt them in that order.
    ''' </summary>
    Private Sub ProcessMessage(ByVal bytes As Byte())
        ' Decodes with code page 1252 instead of ASCII, so bytes above 127 keep a character and
        ' are not replaced by '?'.
        Dim message As String = ""
        'Decrypt if we need to (encrypted protocol)
        If isEncrypted Then
            message = System.Text.Encoding.GetEncoding(1252).GetString(receiveRc4.Decrypt(keyBytes, bytes))
        Else
            message = System.Text.Encoding.GetEncoding(1252).GetString(bytes)
        End If

        ' A string is passed to UpdateUI, so on the diagnostics and event tabs it is forwarded to
        ' the form. On the remote MMI tab, UpdateUI's array check does not match a string and
        ' nothing is shown.
        UpdateUI(message)

    End Sub
#End Region
#Region "MMI Methods"
    ''' <summary>
    ''' Handles one asynchronous MMI read. It collects bytes until a full "MMI-&gt;" frame is
    ''' present, hands the payload to the form, and signals StartMMI to start the next read.
    ''' </summary>
    Private Sub ReceiveMMICallback(ByVal ar As IAsyncResult)
        Dim state As StateObject = CType(ar.AsyncState, StateObject)
        Dim client As Socket = state.workSocket

        ' Read data from the remote device.

        Dim bytesReceived As Integer = 0

        Try
            ' EndReceive is serialised on the socket object, the same way as in
            ' ReceiveDiagnosticCallback.
            SyncLock client
                bytesReceived = client.EndReceive(ar)
            End SyncLock

            'Add the data to our MMI prcessing array

            If bytesReceived > 0 Then

                Dim Message(bytesReceived - 1) As Byte

                Array.ConstrainedCopy(state.buffer, 0, Message, 0, bytesReceived)
                'Decrypt the message
                If isEncrypted Then
                    ' Decryption replaces Message with its plaintext, so the buffer below holds
                    ' decrypted bytes only.
                    Message = receiveRc4.Decrypt(keyBytes, Message)
                    Trace.WriteLine("MMI Data received" & System.Text.ASCIIEncoding.ASCII.GetString(Message))
                End If
                ' Bytes build up across reads because one frame can span several receives.
                MMIBuildBuffer.AddRange(Message)
                Dim buffer As Byte() = MMIBuildBuffer.ToArray
                ' DisplayBufferFound takes the array ByRef and, when a frame is complete, replaces
                ' it with one whose first 1024 or 4096 bytes are the payload after the marker.
                If DisplayBufferFound(buffer, ClsGeneral.ConnectionType.TCP) Then
                    Dim f As FrmConfiguration = My.Application.OpenForms.Item(PortName)
                    ' Invoke runs synchronously on the form's thread, so the form has taken the
                    ' frame before the accumulated bytes are trimmed.
                    f.Invoke(New DelegateReturnData(AddressOf f.ReturnData), buffer)
                    ' The ASCII decoder yields one character per byte, so the string index of the
                    ' marker equals its byte offset. For example, a marker at offset 10 in low
                    ' resolution gives 10 + 5 + 1024 = 1039 bytes to drop, which keeps any start
                    ' of the next frame.
                    Dim frameEnd As Integer = System.Text.Encoding.ASCII.GetString(MMIBuildBuffer.ToArray).IndexOf("MMI->") + "MMI->".Length + If(f.HighRes, 4096, 1024)
                    MMIBuildBuffer.RemoveRange(0, frameEnd)

                    Message = Nothing
                End If
            Else

                ' A read of zero bytes means the peer closed the socket, so cleanup runs on a
                ' background thread.
                Dim t As New Thread(AddressOf Disconnecting)
                t.IsBackground = True
                t.Name = "Disconnecting"
                t.Start()
            End If


            ' StartMMI's loop reacts to this with its receive case and starts the next read. If an
            ' exception happens earlier in this method the event is not set and no further read is
            ' started.
            EventReceiveData.Set()
        Catch ex As SocketException
            ' A locally aborted read is ignored. Any other socket error raises Disconnect.
            If ex IsNot Nothing And ex.SocketErrorCode <> SocketError.OperationAborted Then
                RaiseEvent Disconnect()
            Else

            End If

        Catch ex As Exception
            log.ErrorLogging(ex, "")

        End Try
    End Sub
#End Region
#Region "Idle/Disconnected methods"
    ''' <summary>
    ''' Reads any data in the serial buffer of the Current Port
    ''' </summary>
    ''' <returns></returns>
    ''' <remarks></remarks>

    Private Function ReadFromSerialPort() As String
        ' The result starts as an empty string. The diagnostics and event-log branches end with
        ' Nothing after forwarding the data themselves.
        ReadFromSerialPort = ""

        If SerialPort.IsOpen Then
            Try
                ' Serial forms are registered in OpenForms under the port name.
                Dim f As FrmConfiguration = My.Application.OpenForms.Item(SerialPort.PortName)
                Dim currentScreen As String = ""
                Dim tempbuffer() As Byte
                ' ReDim takes an upper bound, so the arrays hold 1025 or 4097 bytes.
                ' DisplayBufferFound fills at most the first 1024 or 4096 of them.
                If f.HighRes = False Then
                    ReDim tempbuffer(1024)
                Else
                    ReDim tempbuffer(4096)
                End If

                ' The form's current tab is read under the form's own lock.
                SyncLock f.objLock
                    currentScreen = f.CurrentName
                End SyncLock

                'REceive what we need to
                If currentScreen Is "TabPageDiagnostics" Then
                    If SerialPort.IsOpen Then
                        'Read the response into the data string
                        ReadFromSerialPort = SerialPort.ReadExisting

                        'Pass the data string to the form's ReturnData procedure
                        f.BeginInvoke(New DelegateReturnData(AddressOf f.ReturnData), ReadFromSerialPort)
                    End If
                    ' Returning Nothing here makes the caller store Nothing in ReceivedData.
                    ' SendCommand does not wait for a reply on this tab anyway.
                    ReadFromSerialPort = Nothing
                ElseIf currentScreen Is "TabPageRemoteMMI" Then
                    'REceive until we find a valid remote MMI buffer

                    While DisplayBufferFound(tempbuffer, ClsGeneral.ConnectionType.USB)
                        ' Sends a clone because BeginInvoke returns before the form runs, and the
                        ' next pass of the loop overwrites tempbuffer. The loop continues while
                        ' complete frames keep being found.
                        f.BeginInvoke(New DelegateReturnData(AddressOf f.ReturnData), tempbuffer.Clone())

                    End While

                ElseIf currentScreen Is "TabPageEvent" Then

                    ' Reads repeatedly with 10 ms pauses, so bytes that arrive during a pause join
                    ' the same string before it is forwarded.
                    While SerialPort.IsOpen AndAlso SerialPort.BytesToRead > 0

                        ReadFromSerialPort &= SerialPort.ReadExisting
                        Threading.Thread.Sleep(10)

                    End While
                    'Return the current data	
                    f.BeginInvoke(New DelegateReturnData(AddressOf f.ReturnData), ReadFromSerialPort)
                    ReadFromSerialPort = Nothing
                    ' Exits with Nothing, so no event-log text reaches SendCommand's reply.
                    Exit Function
                Else

                    ' On any other tab the text is returned to the handler, which stores it in
                    ' ReceivedData as the reply for SendCommand.
                    While SerialPort.IsOpen AndAlso SerialPort.BytesToRead > 0

                        ReadFromSerialPort &= SerialPort.ReadExisting
                        Threading.Thread.Sleep(10)
                    End While

                End If

            Catch ex As Exception
                log.ErrorLogging(ex, "")
                Trace.WriteLine("Error: " & ex.Message)

            End Try


        End If

    End Function

    ''' <summary>
    ''' Send data back over a TCP socket
    ''' </summary>
    ''' <param name="data"></param>
    ''' <remarks></remarks>
    Private Sub SendTCP(ByVal data As Byte())
        'Try no encyrption for now

        ' Write the response 
        Try

            ' The bytes are sent as they are, with no encryption. The socket is passed as the
            ' asynchronous state so that SendCallback can complete the send.
            TCPPort.BeginSend(data, 0, data.Length, SocketFlags.None, New AsyncCallback(AddressOf SendCallback), TCPPort)
        Catch ex As SocketException
            RaiseEvent Disconnect()
        Catch ex As ObjectDisposedException
            RaiseEvent Disconnect()
        End Try
    End Sub
    ''' <summary>
    ''' Close data connection
    ''' </summary>
    ''' <param name="ar"></param>
    ''' <remarks></remarks>
    Private Sub SendCallback(ByVal ar As IAsyncResult)
        ' Retrieve the socket from the state object.
        Dim client As Socket = CType(ar.AsyncState, Socket)

        ' End Send the data to the remote device.
        Try
            ' Any failure to complete the send is logged and treated as a disconnect.
            Dim bytesSent As Integer = client.EndSend(ar)
        Catch ex As Exception
            log.ErrorLogging(ex, "")
            RaiseEvent Disconnect()
        End Try
    End Sub
    ''' <summary>
    ''' Function to determine whether a complete remote MMI buffer has been received yet
    ''' </summary>
    ''' <param name="Buffer"></param>
    ''' <param name="ConnectedBy"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function DisplayBufferFound(ByRef Buffer As Byte(), ByVal ConnectedBy As ClsGeneral.ConnectionType) As Boolean
        ' Returns True only when a complete frame was read into Buffer. Connection types other
        ' than USB and TCP, including Alt_USB, fall through and return False.
        Dim Found As Boolean = False

        Dim Decodestate As ClsGeneral.RemoteTouchScreenDecodeStates = New ClsGeneral.RemoteTouchScreenDecodeStates()


        ' Every call starts a new scan; no partial marker state carries over between calls.
        Decodestate = ClsGeneral.RemoteTouchScreenDecodeStates.LookingForFirstM


        Select Case ConnectedBy
            Case ClsGeneral.ConnectionType.USB
                'Find start of buffer
                Dim b As Int16
                ' The payload size is chosen by the form's HighRes flag: 1024 bytes normally and
                ' 4096 in high resolution.
                Dim f As FrmConfiguration = My.Application.OpenForms.Item(SerialPort.PortName)
                If f.HighRes = False Then
                    b = 1024
                Else
                    b = 4096
                End If

                ' Scanning starts only when at least one payload's worth of bytes is waiting.
                ' Otherwise nothing is read and False is returned.
                If SerialPort.BytesToRead >= b Then
                    ' Reads one character at a time and walks the states M, M, I, -, > to find the
                    ' "MMI->" marker. A character that does not match sends the scan back to
                    ' looking for the first M.
                    While Found = False

                        ' ReadChar blocks while the input buffer is empty, so this loop runs until
                        ' a marker is found or the read throws.
                        Dim data As Char = Chr(SerialPort.ReadChar())

                        Select Case Decodestate

                            Case ClsGeneral.RemoteTouchScreenDecodeStates.LookingForFirstM

                                'From M to In
                                If data = "M" Then
                                    Decodestate = ClsGeneral.RemoteTouchScreenDecodeStates.lookingForSecondM
                                Else
                                    Decodestate = ClsGeneral.RemoteTouchScreenDecodeStates.LookingForFirstM
                                End If

                            Case ClsGeneral.RemoteTouchScreenDecodeStates.lookingForSecondM

                                'From M to In
                                If data = "M" Then
                                    Decodestate = ClsGeneral.RemoteTouchScreenDecodeStates.LookingForI
                                Else
                                    Decodestate = ClsGeneral.RemoteTouchScreenDecodeStates.LookingForFirstM
                                End If


                            Case ClsGeneral.RemoteTouchScreenDecodeStates.LookingForI
                                'Found I
                                If data = "I" Then
                                    Decodestate = ClsGeneral.RemoteTouchScreenDecodeStates.LookingForMinus
                                Else
                                    Decodestate = ClsGeneral.RemoteTouchScreenDecodeStates.LookingForFirstM
                                End If

                            Case ClsGeneral.RemoteTouchScreenDecodeStates.LookingForMinus
                                'Found -
                                If data = "-" Then

                                    Decodestate = ClsGeneral.RemoteTouchScreenDecodeStates.LookingForGreaterThan
                                Else
                                    Decodestate = ClsGeneral.RemoteTouchScreenDecodeStates.LookingForFirstM
                                End If

                            ' The state returns to the start whether or not ">" matched, but Found
                            ' ends the loop only on a match.
                            Case ClsGeneral.RemoteTouchScreenDecodeStates.LookingForGreaterThan
                                If data = ">" Then
                                    'Found > we have found the start of the buffer
                                    Found = True

                                End If
                                Decodestate = ClsGeneral.RemoteTouchScreenDecodeStates.LookingForFirstM
                        End Select

                    End While

                End If
                If Found Then
                    ' When more than one payload is already waiting after the marker, the frame is
                    ' read into a throwaway array and False is returned. For example, with 5000
                    ' bytes waiting in high resolution, 4096 are discarded and 904 remain for
                    ' later.
                    If SerialPort.BytesToRead > b Then
                        'Buffer has been found. We move the unknown data to disgard array.
                        'This should only be when the IRIS is not returning its MMI within a certain Refresh Rate
                        Dim disgard(b) As Byte

                        SerialPort.Read(disgard, 0, b)

                    Else
                        'Read buffer data
                        SerialPort.Read(Buffer, 0, b)

                        Return True 'Buffer returned

                    End If
                End If

            Case ClsGeneral.ConnectionType.TCP
                Try
                    ' ASCII decoding keeps one character per byte, so the marker's string index is
                    ' also its byte index.
                    Dim sBuffer As String = System.Text.Encoding.ASCII.GetString(Buffer)
                    Dim Message As String = "MMI->"
                    Dim startMarker As Integer = sBuffer.IndexOf(Message)
                    If startMarker <> -1 Then
                        Dim b As Int16
                        Dim f As FrmConfiguration = My.Application.OpenForms.Item(PortName)
                        If f.HighRes = False Then
                            b = 1024
                        Else
                            b = 4096
                        End If
                        ' startMarker now points at the first payload byte after "MMI->".
                        startMarker = startMarker + Message.Length
                        ' A frame is complete only when a full payload follows the marker. For
                        ' example, a 1100-byte buffer with the marker at offset 10 gives a start
                        ' of 15; since 1100 is at least 1039, the frame is complete and a
                        ' 1086-byte array receives the 1024 payload bytes.
                        If Buffer.Length >= b + startMarker Then
                            'Buffer found lets extract the goods
                            Dim data(Buffer.Length - startMarker) As Byte
                            Array.Copy(Buffer, startMarker, data, 0, b)
                            ReDim Buffer(data.Length - 1)
                            ' Because Buffer is ByRef, the caller's array is replaced with the
                            ' payload-first copy. Its entries after the payload are zero.
                            Buffer = data
                            Found = True
                        End If
                    End If
                    Return Found

                Catch ex As Exception
                    log.ErrorLogging(ex, "")
                End Try

                Return False

        End Select

    End Function
#End Region
#Region "Helper Methods"
    ''' <summary>
    ''' The socket has been disconnected, clean everything up ready for total disconnection
    ''' </summary>
    ''' <remarks></remarks>
    Protected Friend Sub Disconnecting() Handles Me.Disconnect
        'Don't disconnect again
        RemoveHandler Disconnect, AddressOf Disconnecting

        ' The form is found by the PortName field, and its connection name identifies the row that
        ' is set to state 1.
        Dim f As FrmConfiguration = My.Application.OpenForms.Item(PortName)
        UpdateConnectionsUI(f.MyConnectionInfo.ConnectionName, 1)

        If TCPPort IsNot Nothing Then

            Try
                ' Shutdown and Close each have their own Try, so a failed Shutdown does not
                ' prevent the socket from being closed.
                TCPPort.Shutdown(SocketShutdown.Both)
            Catch ex As Exception
                log.ErrorLogging(ex, "")
            End Try
            Try
                TCPPort.Close()
            Catch ex As Exception
                log.ErrorLogging(ex, "")
            End Try

            Try
                ' Clearing TCPPort also makes StreamData stop re-arming its reads.
                TCPPort = Nothing
            Catch ex As Exception
                log.ErrorLogging(ex, "")
            End Try
        End If

        If TCPPort Is Nothing OrElse TCPPort.Connected = False Then
            'Close the form with this port number
            If f.InvokeRequired Then
                ' The form is closed only when this runs off the UI thread, as it does on the
                ' background "Disconnecting" threads.
                f.Invoke(New ShutdownDelegate(AddressOf f.Close))
            End If
        End If
    End Sub
    ''' <summary>
    ''' Used in a thread. updates the connections UI in Frmconnection
    ''' </summary>
    ''' <param name="ConnName"></param>
    ''' <param name="add_remove"></param>
    ''' <remarks></remarks>
    Private Sub UpdateConnectionsUI(ByVal ConnName As String, ByVal add_remove As Int16)
        Try
            Dim rtn As Int32
            Dim rowData(1) As Object
            ' The connection list lives on FrmConnection and is looked up by form name.
            Dim f As FrmConnection = My.Application.OpenForms.Item("FrmConnection")
            Dim c As New ClsConnectionInfo
            'Get the appropriate connection item from FrmConnection
            f.Connections.Sort()
            ' The list is sorted before BinarySearch, which needs sorted input. A negative result
            ' means the name was not found, and nothing is updated.
            rtn = f.Connections.BinarySearch(ConnName)

            If rtn >= 0 Then
                c = f.Connections(rtn)

                'Pass the info to the UpdateUI method to update the connections UI
                rowData(0) = add_remove
                ' The state value and the matching connection are packed into an array whose
                ' elements match UpdateDelegate's two parameters.
                rowData(1) = c
                ' Invoke runs FrmConnection.UpdateUI synchronously on its UI thread.
                f.Invoke(New UpdateDelegate(AddressOf f.UpdateUI), rowData)
            End If

        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try

    End Sub
    ''' <summary>
    ''' Update the interface with the message
    ''' </summary>
    ''' <param name="message"></param>
    ''' <remarks></remarks>
    Private Sub UpdateUI(ByVal message As Object) Handles Me.UpdateInterface
        ' Runs on background threads started by the receive callbacks, or inline from
        ' ProcessMessage. Data reaches the form only when InvokeRequired is True, meaning off the
        ' UI thread.
        Try

            ' TCP forms are looked up by the PortName field.
            Dim f As FrmConfiguration = My.Application.OpenForms.Item(Me.PortName)
            Dim currentScreen As String = ""

            SyncLock f.objLock
                currentScreen = f.CurrentName
            End SyncLock

            'Send this string to the current number in the currentBuffer index
            If currentScreen Is "TabPageDiagnostics" Then
                If f.InvokeRequired Then
                    f.Invoke(New DelegateReturnData(AddressOf f.ReturnData), message.ToString)
                End If
            ElseIf currentScreen Is "TabPageEvent" Then
                If f.InvokeRequired Then
                    f.Invoke(New DelegateReturnData(AddressOf f.ReturnData), message.ToString)
                End If
            ElseIf currentScreen Is "TabPageRemoteMMI" Then

                'Output within Display MMI
                If message.GetType().BaseType Is GetType(System.Array) Then
                    If message.length >= 1024 Then
                        ' The array goes through DisplayBufferFound's TCP path, which replaces it
                        ' with the payload-first copy before it is forwarded.
                        If DisplayBufferFound(message, ClsGeneral.ConnectionType.TCP) Then
                            If f.InvokeRequired Then
                                f.Invoke(New DelegateReturnData(AddressOf f.ReturnData), message)
                            End If
                        End If
                    End If
                End If
            End If

        Catch ex As Exception
            log.ErrorLogging(ex, "")

        End Try

    End Sub
    ''' <summary>
    ''' Returns the name of the current tab.
    ''' </summary>
    ''' <param name="ConnectedBy"></param>
    ''' <returns></returns>
    ''' <remarks></remarks>
    Private Function CurrentTabName(ByVal ConnectedBy As Int16) As String
        ' Returns the tab name from the form that matches the connection. It returns an empty
        ' string for unknown connection types or on error, and Nothing if no serial form is found.
        Try
            Dim f As FrmConfiguration
            If ConnectedBy = ClsGeneral.ConnectionType.USB Or ConnectedBy = ClsGeneral.ConnectionType.Alt_USB Then
                ' Serial forms are keyed by port name, while for TCP the remote endpoint text is
                ' used as the key.
                f = My.Application.OpenForms.Item(SerialPort.PortName)
                If f IsNot Nothing Then
                    SyncLock f.objLock
                        CurrentTabName = f.CurrentName
                    End SyncLock
                End If
            ElseIf ConnectedBy = ClsGeneral.ConnectionType.TCP Then
                ' A missing TCP form or socket throws here, which is caught below and yields an
                ' empty string.
                f = My.Application.OpenForms.Item(TCPPort.RemoteEndPoint.ToString)
                SyncLock f.objLock
                    CurrentTabName = f.CurrentName
                End SyncLock

            Else

                Return ""
            End If


        Catch ex As Exception
            log.ErrorLogging(ex, "")
            Return ""
        End Try
    End Function


#End Region
#Region "Diagnostic Functions"
    ''' <summary>
    ''' Function to gather the diagnostic information from the Iris unit
    ''' </summary>
    ''' <param name="ConnectedBy"></param>
    ''' <remarks></remarks>
    Friend Sub StartDiagnostics(ByVal ConnectedBy As Int16, Optional ByVal command As String = "")
        ' Blocks the caller in a loop until a stop signal, or until a receive signal arrives while
        ' the diagnostics tab is not showing. Commands queued in CommandDiagnostics are sent one
        ' at a time in between.
        Dim Port As String = ""
        Dim wait As Int16 = 0

        Try

            ' A new list replaces the queue, so commands added before this call are dropped.
            CommandDiagnostics = ArrayList.Synchronized(New ArrayList)
            Dim count As Integer
            ' All three events are reset, so a signal left from an earlier session cannot trigger
            ' this one.
            For count = 0 To 2
                DiagnosticEvents(count).Reset()
            Next
            If ConnectedBy = ClsGeneral.ConnectionType.USB Or ConnectedBy = ClsGeneral.ConnectionType.Alt_USB Then
                Port = SerialPort.PortName

            ElseIf ConnectedBy = ClsGeneral.ConnectionType.TCP Then
                ' For TCP, incoming data flows through StreamData, ProcessMessage and UpdateUI to
                ' the form. For serial it flows through the DataReceived handler.
                Port = TCPPort.RemoteEndPoint.ToString

                'For tcp, set up a Continuous Receive Stream
                StartStream()

            End If

            While True

                ' WaitAny reports the lowest signalled index, so a stop (0) wins over a new
                ' command (1), and both win over received data (2). After one second with no
                ' signal it returns 258.
                wait = WaitHandle.WaitAny(DiagnosticEvents, 1000, False)

                ' The form is looked up again on every pass, so a tab change is noticed within
                ' about one second.
                Dim f As FrmConfiguration = My.Application.OpenForms.Item(Port)
                Dim currentScreen As String = ""
                SyncLock f.objLock
                    currentScreen = f.CurrentName
                End SyncLock

                Select Case wait

                    'Connection is shutting down
                    Case 0
                        If ConnectedBy = ClsGeneral.ConnectionType.USB Or ConnectedBy = ClsGeneral.ConnectionType.Alt_USB Then
                            ' The stop command goes out before the loop ends; for TCP the stream
                            ' is stopped first.
                            SerialPort.Write("AT%I1=0%g8=0" & vbCrLf)
                        ElseIf ConnectedBy = ClsGeneral.ConnectionType.TCP Then
                            StopStream()
                            If isEncrypted Then
                                TCPPort.Send(sendRc4.Encrypt(keyBytes, Encoding.ASCII.GetBytes("AT%I1=0%g8=0" & vbCrLf)))
                            Else

                                TCPPort.Send(System.Text.Encoding.ASCII.GetBytes("AT%I1=0%g8=0" & vbCrLf))
                            End If

                        End If

                        ' Reset so the shared stop event does not end the next diagnostics or MMI
                        ' loop at once.
                        EventStopDiagnostics.Reset()
                        Exit While
                    Case 1
                        'New command has been requested
                        'If we have some commands lets deque and send.
                        If CommandDiagnostics.Count > 0 Then
                            ' The first command is read and sent, and only then removed. A failed
                            ' send is logged and the command is still removed.
                            Dim current As String = CommandDiagnostics(0)

                            Try
                                If ConnectedBy = ClsGeneral.ConnectionType.USB Or ConnectedBy = ClsGeneral.ConnectionType.Alt_USB Then
                                    SerialPort.Write(current)
                                ElseIf ConnectedBy = ClsGeneral.ConnectionType.TCP Then
                                    If isEncrypted Then
                                        TCPPort.Send(sendRc4.Encrypt(keyBytes, Encoding.ASCII.GetBytes(current)))
                                    Else
                                        TCPPort.Send(System.Text.Encoding.ASCII.GetBytes(current))
                                    End If
                                    System.Threading.Thread.Sleep(1000)

                                End If

                            Catch ex As Exception
                                log.ErrorLogging(ex, "Error executing diagnostic command")
                            End Try
                            'Remove command from arraylist
                            CommandDiagnostics.RemoveAt(0)

                            ' The signal is cleared after a single send even if more commands are
                            ' queued. The rest go out one per timeout pass; for example, three
                            ' queued commands leave over about three seconds.
                            EventNewCommand.Reset()

                        End If
                    Case 2

                        ' Received data only confirms that the tab is still showing. If the user
                        ' has left the tab, the loop ends without sending the stop command.
                        If currentScreen Is "TabPageDiagnostics" Then
                            EventReceiveData.Reset()
                        Else
                            Exit While
                        End If
                    ' On a timeout, a queued command is sent if the tab is showing. Otherwise the
                    ' stop event is set, so the next wait returns 0 and the stop command is sent.
                    Case 258
                        'For timeouts
                        If currentScreen Is "TabPageDiagnostics" Then
                            If CommandDiagnostics.Count > 0 Then
                                Dim current As String = CommandDiagnostics(0)

                                CommandDiagnostics.RemoveAt(0)

                                If ConnectedBy = ClsGeneral.ConnectionType.USB Or ConnectedBy = ClsGeneral.ConnectionType.Alt_USB Then

                                    SerialPort.Write(current)
                                ElseIf ConnectedBy = ClsGeneral.ConnectionType.TCP Then
                                    If isEncrypted Then
                                        TCPPort.Send(sendRc4.Encrypt(keyBytes, Encoding.ASCII.GetBytes(current)))
                                    Else
                                        TCPPort.Send(System.Text.Encoding.ASCII.GetBytes(current))
                                    End If
                                    System.Threading.Thread.Sleep(1000)

                                End If
                                EventNewCommand.Reset()
                            End If
                        Else
                            EventStopDiagnostics.Set()
                        End If
                End Select
            End While

        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub
#End Region
#Region "Event log functions"
    ''' <summary>
    ''' Function to gather the Eventlog from the Iris unit
    ''' </summary>
    ''' <param name="ConnectedBy"></param>
    ''' <remarks></remarks>
    Friend Sub StartEvent(ByVal ConnectedBy As Int16, Optional ByVal command As String = "")
        ' Runs the same loop as StartDiagnostics, but with the event-log events, the CommandEvent
        ' queue and the event tab. It pauses 500 ms after TCP sends.
        Dim Port As String = ""
        Dim wait As Int16 = 0
        Try
            ' Replacing the queue drops commands added before the loop starts.
            CommandEvent = ArrayList.Synchronized(New ArrayList)
            Dim count As Integer

            ' All three event-log events are reset first, so a signal left from an earlier session
            ' cannot trigger this one.
            For count = 0 To 2
                EventLogEvents(count).Reset()
            Next
            If ConnectedBy = ClsGeneral.ConnectionType.USB Or ConnectedBy = ClsGeneral.ConnectionType.Alt_USB Then
                Port = SerialPort.PortName

            ElseIf ConnectedBy = ClsGeneral.ConnectionType.TCP Then
                Port = TCPPort.RemoteEndPoint.ToString

                'For tcp, set up a Continuous Receive Stream
                StartStream()

            End If

            While True

                ' Index 0 means stop, 1 a new command and 2 received data, and 258 arrives after
                ' one second with no signal.
                wait = WaitHandle.WaitAny(EventLogEvents, 1000, False)
                Dim f As FrmConfiguration = My.Application.OpenForms.Item(Port)
                Dim currentScreen As String = ""
                SyncLock f.objLock
                    currentScreen = f.CurrentName
                End SyncLock

                Select Case wait
                    Case 0
                        'Stop
                        log.DebugLogging("EventLog: Stop requested")
                        If ConnectedBy = ClsGeneral.ConnectionType.USB Or ConnectedBy = ClsGeneral.ConnectionType.Alt_USB Then
                            ' Sends the stop command for this mode before the loop exits.
                            SerialPort.Write("AT&V31" & vbCrLf)

                        ElseIf ConnectedBy = ClsGeneral.ConnectionType.TCP Then
                            StopStream()
                            If isEncrypted Then
                                TCPPort.Send(sendRc4.Encrypt(keyBytes, Encoding.ASCII.GetBytes("AT&V31" & vbCrLf)))
                            Else
                                TCPPort.Send(System.Text.Encoding.ASCII.GetBytes("AT&V31" & vbCrLf))
                            End If
                            ' Waits 500 ms after the TCP stop command before the loop exits.
                            Thread.Sleep(500)

                        End If
                        ' Reset so the next StartEvent session is not stopped straight away.
                        EventStopEventLog.Reset()

                        Exit While

                    Case 1
                        log.DebugLogging("EventLog: Settings New command recieved")
                        If CommandEvent.Count > 0 Then

                            Dim current As String = CommandEvent(0)

                            ' The command is removed before it is sent, so a failed send does not
                            ' leave it queued.
                            CommandEvent.RemoveAt(0)

                            If ConnectedBy = ClsGeneral.ConnectionType.USB Or ConnectedBy = ClsGeneral.ConnectionType.Alt_USB Then

                                SerialPort.Write(current)
                            ElseIf ConnectedBy = ClsGeneral.ConnectionType.TCP Then
                                If isEncrypted Then
                                    TCPPort.Send(sendRc4.Encrypt(keyBytes, Encoding.ASCII.GetBytes(current)))
                                Else
                                    TCPPort.Send(System.Text.Encoding.ASCII.GetBytes(current))
                                End If
                                Thread.Sleep(500)

                            End If

                            ' The signal is cleared after a single command. Any others wait for
                            ' later timeout passes.
                            EventNewEventCommand.Reset()
                        End If
                    Case 2
                        'Receive
                        If currentScreen Is "TabPageEvent" Then
                            ' While the event tab is showing, the receive signal is only cleared.
                            ' Leaving the tab ends the loop without sending the stop command.
                            EventReceiveEventData.Reset()
                        Else
                            Exit While
                        End If
                    Case 258
                        'Timeout
                        log.DebugLogging("EventLog: Loop timeout")
                        ' As in the diagnostics loop, a timeout sends one queued command while the
                        ' tab is showing, and otherwise raises the stop signal.
                        If currentScreen Is "TabPageEvent" Then
                            If CommandEvent.Count > 0 Then
                                Dim current As String = CommandEvent(0)
                                CommandEvent.RemoveAt(0)
                                If ConnectedBy = ClsGeneral.ConnectionType.USB Or ConnectedBy = ClsGeneral.ConnectionType.Alt_USB Then
                                    SerialPort.Write(current)
                                ElseIf ConnectedBy = ClsGeneral.ConnectionType.TCP Then
                                    If isEncrypted Then
                                        TCPPort.Send(sendRc4.Encrypt(keyBytes, Encoding.ASCII.GetBytes(current)))
                                    Else
                                        TCPPort.Send(System.Text.Encoding.ASCII.GetBytes(current))
                                    End If
                                    Thread.Sleep(500)

                                End If
                                EventNewEventCommand.Reset()

                            End If
                        Else
                            EventStopEventLog.Set()
                        End If

                End Select

            End While

        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub
#End Region
#Region "Synchronous functions"
    ''' <summary>
    ''' Used to marshal a form's Close call onto its UI thread.
    ''' </summary>
    Private Delegate Sub ShutdownDelegate()
    ''' <summary>
    ''' Matches FrmConnection.UpdateUI. UpdateConnectionsUI supplies both arguments through an
    ''' object array.
    ''' </summary>
    Private Delegate Sub UpdateDelegate(ByVal Add_Remove As Integer, ByVal connection As ClsConnectionInfo)

#End Region
#Region "Clean up"

    ''' <summary>
    ''' Stops both the TCP stream and the loop waiting on DiagnosticEvents. Because StartMMI shares
    ''' those events, this also ends a running remote MMI loop.
    ''' </summary>
    Friend Sub StopDiagnostics()

        'Close stream
        StopStream()

        ' The waiting loop sees index 0 and sends its stop command itself before exiting.
        EventStopDiagnostics.Set()

    End Sub
#End Region

#Region "Remote MMI"
    ''' <summary>
    ''' Runs the remote MMI session on the same events as the diagnostics loop. The setup command is
    ''' chosen by the form's HighRes flag, and for TCP a chain of asynchronous reads passes frames
    ''' to the form.
    ''' </summary>
    Friend Sub StartMMI(ByVal ConnectedBy As Int16)

        Dim Port As String = ""
        Dim wait As Int16 = 0

        Try

            ' A new queue replaces CommandMMI, so commands added before this call are dropped.
            CommandMMI = ArrayList.Synchronized(New ArrayList)
            Dim count As Integer
            ' Resets the shared DiagnosticEvents, so a stop left over from a diagnostics session
            ' does not end this loop.
            For count = 0 To 2
                DiagnosticEvents(count).Reset()
            Next
            If ConnectedBy = ClsGeneral.ConnectionType.USB Or ConnectedBy = ClsGeneral.ConnectionType.Alt_USB Then
                Dim f As FrmConfiguration = My.Application.OpenForms.Item(SerialPort.PortName)

                Port = SerialPort.PortName
                ' Over serial, the setup variant picked by HighRes is written directly. Frames are
                ' then read by the DataReceived handler.
                If f.HighRes = False Then
                    SerialPort.Write("ATE0%I1=31%I41=0%i30=63%g8=0&T35=:ZP&T35=:ZU" & vbCrLf)
                Else
                    SerialPort.Write("ATE0%I1=132%I41=0%i30=63%g8=0&T35=:ZP&T35=:ZU" & vbCrLf)
                End If

            ElseIf ConnectedBy = ClsGeneral.ConnectionType.TCP Then
                ' TCP forms are looked up by the PortName field.
                Dim f As FrmConfiguration = My.Application.OpenForms.Item(Me.PortName)

                Port = TCPPort.RemoteEndPoint.ToString
                Dim state = New StateObject(TCPPort)
                ' Starts the first MMI read. Each completion sets EventReceiveData, and the loop's
                ' receive case starts the next one, so one read is outstanding at a time.
                TCPPort.BeginReceive(state.buffer, 0, 8192, SocketFlags.None, AddressOf ReceiveMMICallback, state)
                'For tcp, set up the streams for wanted messages.  Turn off the diag message stream and replace the primary message stream on dataview with the real-time remote mmi one
                If f.HighRes = False Then
                    ' Over TCP the setup command is queued without a line ending, and the command
                    ' case adds vbCrLf when sending.
                    CommandMMI.Add("ATE0%I1=31%I41=0%i30=63%g8=0&T35=:ZP&T35=:ZU")
                Else
                    CommandMMI.Add("ATE0%I1=132%I41=0%i30=63%g8=0&T35=:ZP&T35=:ZU")
                End If
                ' Signalling a new command makes the first wait below return 1, which sends the
                ' setup command.
                EventNewCommand.Set()
            End If

            While True

                ' Waits up to 500 ms, so timeout passes come twice as often as in the diagnostics
                ' loop.
                wait = WaitHandle.WaitAny(DiagnosticEvents, 500, False)

                ' The form is looked up again on every pass to read the current tab.
                Dim f As FrmConfiguration = My.Application.OpenForms.Item(Port)
                Dim currentScreen As String = ""
                SyncLock f.objLock
                    currentScreen = f.CurrentName
                End SyncLock

                Select Case wait

                    'Connection is shutting down
                    Case 0

                        Select Case ConnectedBy
                            Case ClsGeneral.ConnectionType.USB, ClsGeneral.ConnectionType.Alt_USB

                                ' When the form's SurpessDiagShutdown flag is True, the stop
                                ' command is skipped and the loop simply ends.
                                If f.SurpessDiagShutdown = False Then SerialPort.Write("AT%I1=0%g8=0" & vbCrLf)
                            Case ClsGeneral.ConnectionType.TCP
                                If f.SurpessDiagShutdown = False Then
                                    If isEncrypted Then
                                        'Encrypt our string
                                        TCPPort.Send(sendRc4.Encrypt(keyBytes, Encoding.ASCII.GetBytes("AT%I1=0%g8=0" & vbCrLf)))
                                    Else
                                        TCPPort.Send(System.Text.Encoding.ASCII.GetBytes("AT%I1=0%g8=0" & vbCrLf))
                                    End If
                                    ' After the TCP stop command, the loop waits one second before
                                    ' it ends.
                                    System.Threading.Thread.Sleep(1000)
                                End If

                        End Select

                        ' Reset so the shared stop event does not end the next loop at once.
                        EventStopDiagnostics.Reset()

                        Exit While
                    Case 1
                        'New command has been requested
                        'If we have some commands lets deque and send.
                        If CommandMMI.Count > 0 Then

                            Dim current As String = CommandMMI(0)

                            ' The command is removed before sending, so a failed send does not
                            ' leave it queued.
                            CommandMMI.RemoveAt(0)

                            Select Case ConnectedBy
                                Case ClsGeneral.ConnectionType.USB, ClsGeneral.ConnectionType.Alt_USB

                                    SerialPort.Write(current & vbCrLf)
                                Case ClsGeneral.ConnectionType.TCP

                                    If isEncrypted Then
                                        TCPPort.Send(sendRc4.Encrypt(keyBytes, Encoding.ASCII.GetBytes(current & vbCrLf)))
                                    Else
                                        TCPPort.Send(System.Text.Encoding.ASCII.GetBytes(current & vbCrLf))
                                    End If

                            End Select

                            ' Unlike the diagnostics loop, the signal stays set until the queue is
                            ' empty, so queued commands go out on consecutive passes with no wait.
                            If CommandMMI.Count = 0 Then
                                EventNewCommand.Reset()
                            End If
                        End If
                    Case 2
                        'Receive
                        If currentScreen Is "TabPageRemoteMMI" Then
                            ' Starts the next read after ReceiveMMICallback has finished its
                            ' current one, then clears the signal.
                            Dim state = New StateObject(TCPPort)
                            TCPPort.BeginReceive(state.buffer, 0, 8192, SocketFlags.None, AddressOf ReceiveMMICallback, state)
                            EventReceiveData.Reset()
                        Else
                            ' Leaving the remote MMI tab ends the loop without a stop command and
                            ' without starting another read.
                            Exit While
                        End If
                    Case 258
                        'For timeouts
                        If currentScreen IsNot "TabPageRemoteMMI" Then
                            EventStopDiagnostics.Set()
                        End If
                        If CommandMMI.Count > 0 Then
                            Dim current As String = CommandMMI(0)

                            CommandMMI.RemoveAt(0)

                            Select Case ConnectedBy
                                Case ClsGeneral.ConnectionType.USB, ClsGeneral.ConnectionType.Alt_USB

                                    SerialPort.Write(current & vbCrLf)
                                Case ClsGeneral.ConnectionType.TCP

                                    If isEncrypted Then
                                        TCPPort.Send(sendRc4.Encrypt(keyBytes, Encoding.ASCII.GetBytes(current & vbCrLf)))
                                    Else
                                        TCPPort.Send(System.Text.Encoding.ASCII.GetBytes(current & vbCrLf))
                                    End If
                                    ' Only TCP sends are followed by a one-second pause here.
                                    System.Threading.Thread.Sleep(1000)

                            End Select
                            EventNewCommand.Reset()
                        End If

                End Select

            End While

        Catch ex As Threading.ThreadAbortException

        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try

    End Sub

    ''' <summary>
    ''' Sets the same stop event as StopDiagnostics but leaves StreamEnabled as it is.
    ''' </summary>
    Friend Sub StopMMI()

        EventStopDiagnostics.Set()
    End Sub
#End Region

End Class
