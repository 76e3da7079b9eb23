Imports System.IO
Imports System.Net
Imports System.Net.Sockets
Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Test harness: runs the stand-in unit (stubs/UnitStandIn) on a free port with its own copy of the
''' seed, connects the program's own ClsComms to it as ClsServer does, and opens FrmConfiguration as
''' FrmConnection does. Message boxes are closed as they open and their texts kept in Messages.
''' </summary>
Public Class UnitHarness
    Implements IDisposable

    Public Const Password As String = "factory default"
    Public ReadOnly Connection As New ClsConnectionInfo
    Public ReadOnly Messages As New List(Of String)
    Public Form As FrmConfiguration
    Private ReadOnly unit As Process
    Private ReadOnly unitOutput As New Text.StringBuilder
    Private WithEvents dialogWatcher As New Timer With {.Interval = 100}

    Public Shared ReadOnly Root As String = FindRoot()

    Private Shared Function FindRoot() As String
        Dim folder As New DirectoryInfo(AppDomain.CurrentDomain.BaseDirectory)
        While Not Directory.Exists(Path.Combine(folder.FullName, "stubs"))
            folder = folder.Parent
        End While
        Return folder.FullName
    End Function

    ''' <param name="seedLines">Register lines added to the stand-in's seed (a later line wins).</param>
    Public Sub New(ParamArray seedLines As String())
        Dim listener As New TcpListener(IPAddress.Loopback, 0)
        listener.Start()
        Dim seed As String = Path.GetTempFileName()
        File.Copy(Path.Combine(Root, "stubs", "UnitStandIn", "seed.txt"), seed, True)
        File.AppendAllLines(seed, seedLines)
        Dim exe As String = Path.Combine(Root, "stubs", "UnitStandIn", "bin", "Debug", "net48", "UnitStandIn.exe")
        unit = New Process With {.StartInfo = New ProcessStartInfo("mono", $"""{exe}"" 127.0.0.1 {CType(listener.LocalEndpoint, IPEndPoint).Port} ""{seed}""") With {
            .UseShellExecute = False, .RedirectStandardOutput = True}}
        AddHandler unit.OutputDataReceived, Sub(s, e)
                                                 SyncLock unitOutput
                                                     unitOutput.AppendLine(e.Data)
                                                 End SyncLock
                                             End Sub
        unit.Start()
        unit.BeginOutputReadLine()
        Dim socket As Socket = listener.AcceptSocket()
        listener.Stop()
        Connection.Comm = New ClsComms
        Connection.Comm.TCPPort = socket
        Connection.Comm.PortName = socket.RemoteEndPoint.ToString
        Connection.ConnectionName = Connection.Comm.PortName
        Connection.ConnectionType = ClsGeneral.ConnectionType.TCP
        Connection.Comm.EnableEncryption()
        dialogWatcher.Start()
    End Sub

    ''' <summary>What the stand-in printed: each command it received and its answer.</summary>
    Public ReadOnly Property UnitLog As String
        Get
            SyncLock unitOutput
                Return unitOutput.ToString
            End SyncLock
        End Get
    End Property

    ''' <summary>
    ''' Opens the configuration window as FrmConnection does, waits for the unit's identity, logs in
    ''' with the seed's password and, when given, selects a tab and waits until it is loaded.
    ''' </summary>
    Public Function Open(Optional tabName As String = Nothing, Optional loggedIn As Boolean = True) As FrmConfiguration
        Form = New FrmConfiguration(Connection)
        Form.Name = Connection.ConnectionName
        Form.Show()
        WaitFor(Function() Form.ButtonContinue.Enabled)
        If loggedIn Then
            Form.TextBoxPassword.Text = Password
            Form.ButtonContinue.PerformClick()
            WaitFor(Function() Form.TabControl.SelectedTab IsNot Nothing AndAlso Form.TabControl.SelectedTab.Name = "TabPageCommunications")
            WaitIdle()
            If tabName IsNot Nothing Then SelectTab(tabName)
        End If
        Return Form
    End Function

    Public Sub SelectTab(tabName As String)
        Form.TabControl.SelectedTab = Form.TabControl.TabPages(tabName)
        WaitIdle()
    End Sub

    ''' <summary>Pumps the window's messages until the condition holds (fails after 60 s).</summary>
    Public Sub WaitFor(condition As Func(Of Boolean))
        Dim deadline As Date = Date.Now.AddSeconds(60)
        While Not condition()
            If Date.Now > deadline Then Throw New TimeoutException("Waited in vain. Stand-in log:" & vbCrLf & UnitLog)
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    ''' <summary>Waits until the window's background work (and any refresh it queued) is done.</summary>
    Public Sub WaitIdle()
        WaitFor(Function() Not Form.BackgroundWorker.IsBusy AndAlso Not CBool(Field("DoRefresh")))
        Application.DoEvents()
    End Sub

    ''' <summary>Calls one of the window's own (private) methods by name.</summary>
    Public Function CallForm(name As String, ParamArray args As Object()) As Object
        Try
            Return GetType(FrmConfiguration).GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).Invoke(Form, args)
        Catch ex As TargetInvocationException
            Throw ex.InnerException
        End Try
    End Function

    ''' <summary>Reads one of the window's own (private) fields by name.</summary>
    Public Function Field(name As String) As Object
        Return GetType(FrmConfiguration).GetField(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Form)
    End Function

    Private Sub dialogWatcher_Tick(sender As Object, e As EventArgs) Handles dialogWatcher.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If f.GetType().Name.Contains("MessageBox") Then
                Dim text As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.Instance Or BindingFlags.NonPublic)
                Messages.Add(If(text Is Nothing, f.Text, CStr(text.GetValue(f))))
                f.Close()
            End If
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        dialogWatcher.Stop()
        If Form IsNot Nothing AndAlso Not Form.IsDisposed Then Form.Close()
        If Not unit.HasExited Then unit.Kill()
    End Sub
End Class
