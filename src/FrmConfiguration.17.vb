Partial Public Class FrmConfiguration
    Inherits Form

    ''' <summary>
    ''' What a background run transfers: a tab's whole data, or its status only.
    ''' </summary>
    Private Enum DataRequestedEnum
        All
        Status
    End Enum

    ''' <summary>
    ''' Element 0 of the background worker's argument: read from the unit or write to it.
    ''' </summary>
    Private Enum DataDirectionEnum
        Download = 0
        Upload
    End Enum

    Private Delegate Sub DelegatePasswordFail()

    ''' <summary>
    ''' Opens the configuration window for one connection of the connection list.
    ''' </summary>
    Public Sub New(ByVal connection As ClsConnectionInfo)
        InitializeComponent()
        objLock = New Object
        log = New ClsLogging
        validation = New ClsValidation
        MyConnectionInfo = connection
        MyDeviceInfo = connection.Device
        DesiredDeviceInfo = New ClsDeviceInfo
        DiagnosticsThread = New Threading.Thread(AddressOf StartDiagnosticsLoop)
        MMIThread = New Threading.Thread(AddressOf StartMMILoop)
        EventThread = New Threading.Thread(AddressOf StartEventLoop)
    End Sub

    ''' <summary>
    ''' Loads the selected tab: its stream for the live tabs, else its data through the background worker.
    ''' </summary>
    Private Sub RefreshPage()
        Try
            SyncLock objLock
                CurrentName = TabControl.SelectedTab.Name
            End SyncLock

            Select Case CurrentName
                Case TABNAME_DIAGNOSTICS
                    If Not DiagnosticsThread.IsAlive Then
                        DiagnosticsThread = New Threading.Thread(AddressOf StartDiagnosticsLoop)
                        DiagnosticsThread.IsBackground = True
                        DiagnosticsThread.Start()
                    End If
                Case TABNAME_MMI
                    HighRes = Features.HasHighResScreen
                    Display_MMI_Capture()
                    If Not MMIThread.IsAlive Then
                        MMIThread = New Threading.Thread(AddressOf StartMMILoop)
                        MMIThread.IsBackground = True
                        MMIThread.Start()
                    End If
                Case TABNAME_EVENT
                    If Not EventThread.IsAlive Then
                        EventThread = New Threading.Thread(AddressOf StartEventLoop)
                        EventThread.IsBackground = True
                        EventThread.Start()
                    End If
                Case Else
                    If BackgroundWorker.IsBusy Then
                        DoRefresh = True
                    Else
                        BackgroundWorker.RunWorkerAsync(New Object() {DataDirectionEnum.Download, DataRequestedEnum.All})
                    End If
            End Select
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    Private Sub StartDiagnosticsLoop()
        comms.StartDiagnostics(MyConnectionInfo.ConnectionType)
    End Sub

    Private Sub StartMMILoop()
        comms.StartMMI(MyConnectionInfo.ConnectionType)
    End Sub

    Private Sub StartEventLoop()
        comms.StartEvent(MyConnectionInfo.ConnectionType)
    End Sub
End Class
