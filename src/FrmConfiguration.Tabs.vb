' Drives the tab behaviour of the configuration window for one connected unit. A timer polls the
' selected tab and starts BackgroundWorker with a status request for each configuration tab. The
' update buttons copy MyDeviceInfo into DesiredDeviceInfo, then validate and apply the selected
' tab. Leaving the event, diagnostics or MMI tab sets a comms stop event. Entering the diagnostics
' or MMI tab queues AT commands and wakes the comms worker. Over TCP connections, LockTabs and
' UnlockTabs enable or disable the pages, and CurrentName is shared under objLock with the
' tab-change handler.
Imports System.Threading

Partial Public Class FrmConfiguration
    Inherits Form

#Region "Form Constants"

#End Region

#Region "Screen Update Timer"
    ''' <summary>
    ''' The timer stops itself first and is restarted in Finally, so polling resumes on every path,
    ''' even after an exception.
    ''' </summary>
    Private Sub Timer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles Timer.Tick
        Try
            Timer.Stop()

            ' CurrentName is written under objLock, the same lock TabControl_SelectedIndexChanged
            ' holds while it sets the name, so the two handlers never write it at once.
            SyncLock objLock
                CurrentName = TabControl.SelectedTab.Name
            End SyncLock

            ' Password, service mode, diagnostics, event and MMI have empty cases, and tabs not
            ' listed, such as PSTN, match no case, so none of these is polled.
            Select Case TabControl.SelectedTab.Name
                Case TABNAME_PASSWORD
                Case TABNAME_SERVICEMODE
                Case TABNAME_COMMUNICATIONS
                    ' RunWorkerAsync throws if the worker is still running, so a tick that lands
                    ' mid-request is skipped and the next tick tries again.
                    If Not BackgroundWorker.IsBusy = True Then
                        ' New Object(1) {} has two slots, index 0 and 1: slot 0 holds the
                        ' direction (0 here) and slot 1 holds the Status request.
                        Dim arr As Object() = New Object(1) {}
                        DataDirection = 0
                        arr(0) = DataDirection
                        arr(1) = DataRequestedEnum.Status
                        BackgroundWorker.RunWorkerAsync(arr)
                    End If

                Case TABNAME_DC09TX
                    ' Same status request as the communications tab.
                    If Not BackgroundWorker.IsBusy = True Then
                        Dim arr As Object() = New Object(1) {}
                        DataDirection = 0
                        arr(0) = DataDirection
                        arr(1) = DataRequestedEnum.Status
                        BackgroundWorker.RunWorkerAsync(arr)
                    End If

                Case TABNAME_PANELINTERFACE
                    If Not BackgroundWorker.IsBusy = True Then
                        Dim arr As Object() = New Object(1) {}
                        DataDirection = 0
                        arr(0) = DataDirection
                        arr(1) = DataRequestedEnum.Status
                        BackgroundWorker.RunWorkerAsync(arr)
                    End If

                Case TABNAME_ALARMS
                    If Not BackgroundWorker.IsBusy = True Then
                        Dim arr As Object() = New Object(1) {}
                        DataDirection = 0
                        arr(0) = DataDirection
                        arr(1) = DataRequestedEnum.Status
                        BackgroundWorker.RunWorkerAsync(arr)
                    End If

                Case TABNAME_PINS
                    If Not BackgroundWorker.IsBusy = True Then
                        Dim arr As Object() = New Object(1) {}
                        DataDirection = 0
                        arr(0) = DataDirection
                        arr(1) = DataRequestedEnum.Status
                        BackgroundWorker.RunWorkerAsync(arr)
                    End If

                Case TABNAME_RELAYS
                    If Not BackgroundWorker.IsBusy = True Then
                        Dim arr As Object() = New Object(1) {}
                        DataDirection = 0
                        arr(0) = DataDirection
                        arr(1) = DataRequestedEnum.Status
                        BackgroundWorker.RunWorkerAsync(arr)
                    End If

                Case TABNAME_SMS
                    If Not BackgroundWorker.IsBusy = True Then
                        Dim arr As Object() = New Object(1) {}
                        DataDirection = 0
                        arr(0) = DataDirection
                        arr(1) = DataRequestedEnum.Status
                        BackgroundWorker.RunWorkerAsync(arr)
                    End If

                Case TABNAME_DIAGNOSTICS
                Case TABNAME_EVENT
                Case TABNAME_MMI
            End Select

        Catch ex As IO.IOException
            ' Only an IOException carrying this message text closes the form; any other
            ' IOException is caught here and is neither logged nor rethrown.
            If ex.Message.Contains("The device is not connected.") Then
                Try
                    Me.Close()
                Catch et As Exception
                End Try
            End If
        Catch ex As Exception
            ' Other exceptions are logged, and the Finally block still restarts the timer.
            log.ErrorLogging(ex, "")
        Finally
            Timer.Start()
        End Try
    End Sub
#End Region

#Region "Update Button Click Event"
    ''' <summary>
    ''' One handler serves all eight update buttons and dispatches on the selected tab rather than
    ''' on sender, so whichever button fires, the tab now showing is the one validated and applied.
    ''' </summary>
    Private Sub UpdateButton_Click(ByVal sender As Object, ByVal e As EventArgs) Handles ButtonUpdateCommunications.Click, ButtonUpdateDc09TxInterface.Click, ButtonUpdatePanelInterface.Click, ButtonUpdateAlarms.Click, ButtonUpdatePins.Click, ButtonUpdatePSTN.Click, ButtonUpdateRelays.Click, ButtonUpdateMessages.Click
        Try
            ' Settings that a tab leaves disabled or hidden are written back as the unit holds them.
            DesiredDeviceInfo = MyDeviceInfo.Copy()
            ' Each case calls its Validate function and then, only on success, its Update routine.
            ' A failure shows a message box, except for the pins tab, which shows nothing.
            Select Case TabControl.SelectedTab.Name
                Case TABNAME_PASSWORD
                Case TABNAME_SERVICEMODE

                Case TABNAME_COMMUNICATIONS
                    If ValidateConnectionData() = True Then
                        UpdateConnectionData()
                    Else
                        MsgBox("Invalid data detected Please check your desired settings and try again")
                    End If

                Case TABNAME_DC09TX
                    If ValidateDc09TxData() = True Then
                        UpdateDc09TxData()
                    Else
                        MsgBox("Invalid data detected Please check your desired settings and try again")
                    End If

                Case TABNAME_PANELINTERFACE
                    If ValidatePanelInterfaceData() = True Then
                        UpdatePanelInterfaceData()
                    Else

                        ' On the panel interface tab, a set ActionRequiresDisconnect flag is
                        ' consumed here: it is cleared, and the invalid-data message is suppressed
                        ' once.
                        If ActionRequiresDisconnect = True Then
                            ActionRequiresDisconnect = False
                        Else
                            MsgBox("Invalid data detected Please check your desired settings and try again")
                        End If

                    End If

                Case TABNAME_ALARMS
                    If ValidateAlarmsData() = True Then
                        UpdateAlarmData()
                    Else
                        MsgBox("Invalid data detected Please check your desired settings and try again")
                    End If

                Case TABNAME_PINS
                    If ValidatePinsData() = True Then
                        UpdatePinData()
                    End If

                Case TABNAME_PSTN
                    If ValidatePSTNData() = True Then
                        UpdatePSTNData()
                    Else
                        MsgBox("Invalid data detected Please check your desired settings and try again")
                    End If

                Case TABNAME_RELAYS
                    If ValidateRelayData() = True Then
                        UpdateRelayData()
                    Else
                        MsgBox("Invalid data detected Please check your desired settings and try again")
                    End If

                Case TABNAME_SMS
                    If ValidateMessagingData() Then
                        UpdateMessagingData()
                    Else
                        MsgBox("Invalid data detected Please check your desired settings and try again")
                    End If

                Case TABNAME_DIAGNOSTICS

                Case TABNAME_EVENT

                Case TABNAME_MMI

            End Select
            ' The page is refreshed whether validation passed or failed.
            RefreshPage()
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub
#End Region

    ''' <summary>
    ''' Deselecting runs before the change, so SelectedTab is still the tab being left. The shared
    ''' cancel field decides whether the change goes ahead.
    ''' </summary>
    Private Sub TabControl_Deselecting(sender As Object, e As TabControlCancelEventArgs) Handles TabControl.Deselecting

        If TabControl.SelectedTab Is Nothing = False Then

            Select Case TabControl.SelectedTab.Name

                Case TABNAME_EVENT
                    ' FormLoad is set when leaving a streaming tab and cleared again in
                    ' TabControl_SelectedIndexChanged when an ordinary tab is reached.
                    FormLoad = True
                    comms.EventStopEventLog.Set()

                Case TABNAME_DIAGNOSTICS
                    FormLoad = True
                    comms.EventStopDiagnostics.Set()

                    ' The form's current width and height are written into the diagnostic labels
                    ' as the diagnostics tab is left.
                    LabelDiagnosticWidth.Text = Width.ToString()
                    LabelDiagnosticHeight.Text = Height.ToString()
                Case TABNAME_MMI
                    FormLoad = True
                    ' The MMI tab is stopped through the same diagnostics stop event.
                    comms.EventStopDiagnostics.Set()
                Case Else
                    ' changingTab is set only when the change is not being cancelled.
                    If cancel = False Then
                        comms.changingTab = True
                    End If
            End Select
        End If

        ' cancel is reset right after use, so it vetoes a single tab change only.
        e.Cancel = cancel
        cancel = False

    End Sub

    Private Sub TabControl_SelectedIndexChanged(sender As Object, e As EventArgs) Handles TabControl.SelectedIndexChanged

        Try
            SyncLock objLock
                ' Exceptions inside the lock, including a missing SelectedTab, are swallowed, so
                ' the password check and refresh below still run.
                Try
                    CurrentName = TabControl.SelectedTab.Name

                    If CurrentName = TabPageDiagnostics.Name Then

                        ' The command is queued and EventNewCommand is set to wake the comms
                        ' worker. The tabs are then unlocked, and the handler waits at most 500 ms
                        ' for a live DiagnosticsThread while still holding objLock.
                        comms.CommandDiagnostics.Add("AT%I1=0%g8=0")
                        comms.EventNewCommand.Set()

                        UnlockTabs()
                        If DiagnosticsThread.IsAlive = True Then
                            DiagnosticsThread.Join(500)
                        End If

                    ElseIf CurrentName = TabPageRemoteMMI.Name Then
                        comms.CommandMMI.Add("AT%I1=0")
                        ' The two command strings differ only in the %I1 value, 31 or 132, chosen
                        ' by Features.HasHighResScreen.
                        If Features.HasHighResScreen = False Then
                            comms.CommandMMI.Add("ATE0%I1=31%I41=0%i30=63%g8=0&T35=:ZP&T35=:ZU")
                        Else
                            comms.CommandMMI.Add("ATE0%I1=132%I41=0%i30=63%g8=0&T35=:ZP&T35=:ZU")
                        End If

                        comms.EventNewCommand.Set()
                        UnlockTabs()

                        If MMIThread.IsAlive = True Then
                            MMIThread.Join(500)
                        End If

                    ElseIf CurrentName = TabPageEvent.Name Then
                        UnlockTabs()

                        If EventThread.IsAlive = True Then
                            EventThread.Join(500)
                        End If

                    Else
                        ' On any other tab the tabs are locked (over TCP only), and the FormLoad
                        ' and changingTab flags set in TabControl_Deselecting are cleared.
                        LockTabs()
                        FormLoad = False
                        comms.changingTab = False
                    End If
                Catch ex As Exception
                End Try
            End SyncLock
            ' Example: selecting index 1 while PasswordOK is False calls PasswordFail instead of
            ' RefreshPage. Index 0 always refreshes. And evaluates both sides.
            If TabControl.SelectedIndex > 0 And MyDeviceInfo.PasswordOK = False Then
                TabControl.Invoke(New DelegatePasswordFail(AddressOf PasswordFail))
            Else
                RefreshPage()
            End If

        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Has an effect only on TCP connections: it disables the tab control and every page, and other
    ''' connection types leave the tabs untouched.
    ''' </summary>
    Public Sub LockTabs()
        If MyConnectionInfo.ConnectionType = ClsGeneral.ConnectionType.TCP Then

            TabControl.Enabled = False

            For Each tabPage In TabControl.TabPages

                tabPage.Enabled = False

            Next

        End If
    End Sub

    Public Sub UnlockTabs()
        If MyConnectionInfo.ConnectionType = ClsGeneral.ConnectionType.TCP Then

            TabControl.Enabled = True

            For Each tabPage In TabControl.TabPages

                ' A page is enabled unless it is the DC09 transmitter tab on a unit without
                ' Features.SupportsDc09Transmitter. For example, with no support only that tab
                ' stays disabled.
                If tabPage.Name <> TABNAME_DC09TX Or Features.SupportsDc09Transmitter = True Then

                    tabPage.Enabled = True

                End If

            Next

        End If
    End Sub

    ''' <summary>
    ''' Looks up the open form whose name equals the connection name and sets the control and all
    ''' its pages to Not lock. Unlike UnlockTabs, lock False also enables the DC09 tab whatever the
    ''' features say. A missing form does nothing, and any failure, including a form of another type
    ''' under that name, is swallowed.
    ''' </summary>
    Private Sub BackgroundTabMan(Optional ByVal lock As Boolean = False)
        Dim frm As FrmConfiguration
        Try
            If MyConnectionInfo.ConnectionType = ClsGeneral.ConnectionType.TCP Then

                frm = CType(My.Application.OpenForms.Item(MyConnectionInfo.ConnectionName), FrmConfiguration)
                If frm Is Nothing = False Then
                    frm.TabControl.Enabled = Not lock
                    For Each tabPage In frm.TabControl.TabPages
                        tabPage.Enabled = Not lock
                    Next
                End If
            End If
        Catch ex As Exception
        End Try
    End Sub

    ''' <summary>
    ''' Returns False when the unit's firmware version is empty or the comparison throws. Otherwise
    ''' the result comes from VersionGreaterThanOrEqualTo on the stored version string.
    ''' </summary>
    Public Function DiallerFirmwareGreaterThanOrEqualTo(ByVal FirmwareVersion As String) As Boolean
        Try
            If MyDeviceInfo.FirmwareVersion = "" Then
                Return False
            Else
                Return MyDeviceInfo.FirmwareVersion.VersionGreaterThanOrEqualTo(FirmwareVersion)
            End If
        Catch ex As Exception
            Return False
        End Try
    End Function

End Class
