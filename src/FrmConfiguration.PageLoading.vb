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
        ' Not started: a tab switch reads IsAlive before any stream has run.
        DiagnosticsThread = New Threading.Thread(Sub() Return)
        MMIThread = New Threading.Thread(Sub() Return)
        EventThread = New Threading.Thread(Sub() Return)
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
                    StartStream(DiagnosticsThread, Sub() comms.StartDiagnostics(MyConnectionInfo.ConnectionType))
                Case TABNAME_MMI
                    HighRes = Features.HasHighResScreen
                    Display_MMI_Capture()
                    StartStream(MMIThread, Sub() comms.StartMMI(MyConnectionInfo.ConnectionType))
                Case TABNAME_EVENT
                    StartStream(EventThread, Sub() comms.StartEvent(MyConnectionInfo.ConnectionType))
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

    ''' <summary>
    ''' Runs a live tab's stream loop on its own thread unless it is running already.
    ''' </summary>
    Private Sub StartStream(ByRef stream As Threading.Thread, ByVal streamLoop As Threading.ThreadStart)
        If Not stream.IsAlive Then
            stream = New Threading.Thread(streamLoop) With {.IsBackground = True}
            stream.Start()
        End If
    End Sub

    ''' <summary>
    ''' Tells the operator which settings a refresh could not read; True when it read them all.
    ''' </summary>
    Private Function ReportUnrecovered(ByVal errMsg As System.Text.StringBuilder) As Boolean
        If errMsg.Length = 0 Then Return True
        MsgBox("The following information could not be recovered:" & vbCrLf & vbCrLf & errMsg.ToString & vbCrLf &
               "You may be able to recover this data by clicking the ""Refresh From Connected Terminal"" button.")
        Return False
    End Function

    ''' <summary>
    ''' Sends one query and returns the cleaned reply. A reply without OK adds the setting's
    ''' name to errMsg and returns Nothing, so the caller keeps the previous value.
    ''' </summary>
    Private Function QuerySetting(command As String, name As String, errMsg As System.Text.StringBuilder) As String
        Try
            ReceiveData = comms.SendCommand(command & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
            If ReceiveData.Contains("OK") Then
                CleanResponse(ReceiveData, False)
                Return ReceiveData
            Else
                Throw New IRISDataReceivedException
            End If
        Catch ex As IRISDataReceivedException
            errMsg.AppendLine(name)
            Return Nothing
        End Try
    End Function
End Class
