' Runs the form's background data exchange with the connected unit, plus a few loose UI handlers.
' DoWork runs on the worker thread and chooses what to fetch from CurrentName and a two-element
' argument: direction at index 0 and requested scope at index 1. It hands the scope back as the
' result. ProgressChanged moves the current tab's progress bar. RunWorkerCompleted displays the
' fetched data, unlocks tabs and then calls BackGroundStateChange, which either runs a deferred
' page refresh or unlocks tabs on TCP connections. The remaining handlers queue text commands on
' comms, signal its wait events, or save touch-screen captures.
#Region "Imports"

Imports System.IO
Imports System.Data.SqlClient
Imports System.ComponentModel


#End Region ' Imports

Partial Public Class FrmConfiguration
    Inherits System.Windows.Forms.Form

#Region "Background Worker"

    Private Sub BackgroundWorker_DoWork(sender As Object, e As System.ComponentModel.DoWorkEventArgs) Handles BackgroundWorker.DoWork

        Try

            ' The active tab picks the branch. Tabs not listed below, such as the service mode
            ' tab, fall through to Case Else and only poll.
            Select Case CurrentName

                Case TABNAME_PASSWORD

                    ' The password tab branches on direction (index 0), not scope: a download
                    ' reads unit information and an upload writes it.
                    If e.Argument(0) = DataDirectionEnum.Download Then

                        RefreshUnitInformation()

                    ElseIf e.Argument(0) = DataDirectionEnum.Upload Then

                        UpdateUnitInformation()

                    End If

                Case TABNAME_COMMUNICATIONS

                    ' All fetches both settings and status, while Status takes the lighter
                    ' status-only path. RunWorkerCompleted tells the two apart through the scope
                    ' returned in e.Result.
                    If e.Argument(1) = DataRequestedEnum.All Then

                        RefreshConnectionData()
                        RefreshConnectionStatus()
                        ' Select must run on the UI thread. Me.Invoke blocks this worker until the
                        ' UI thread has run the delegate.
                        Me.Invoke(New MethodInvoker(Sub() ButtonRefreshCommunications.Select()))

                    ElseIf e.Argument(1) = DataRequestedEnum.Status Then

                        RefreshConnectionStatus()
                    End If

                Case TABNAME_DC09TX
                    If e.Argument(1) = DataRequestedEnum.All Then

                        RefreshDc09TxData()
                        Me.Invoke(New MethodInvoker(Sub() ButtonRefreshDc09TxInterface.Select()))

                    ElseIf e.Argument(1) = DataRequestedEnum.Status Then

                    End If

                Case TABNAME_PANELINTERFACE

                    If e.Argument(1) = DataRequestedEnum.All Then

                        RefreshPanelInterfaceData()
                        RefreshPanelInterfaceStatus()
                        Me.Invoke(New MethodInvoker(Sub() ButtonRefreshPanelInterface.Select()))

                    ElseIf e.Argument(1) = DataRequestedEnum.Status Then

                        ' For the panel interface, a status request polls the unit first and only
                        ' then reads the panel status.
                        RegularPoll()
                        RefreshPanelInterfaceStatus()

                    End If

                Case TABNAME_ALARMS

                    If e.Argument(1) = DataRequestedEnum.All Then

                        RefreshAlarmData()
                        RefreshAlarmStatus()
                        Me.Invoke(New MethodInvoker(Sub() ButtonRefreshAlarms.Select()))

                    ElseIf e.Argument(1) = DataRequestedEnum.Status Then

                        RefreshAlarmStatus()

                    End If

                Case TABNAME_PINS

                    If e.Argument(1) = DataRequestedEnum.All Then

                        RefreshPinData()
                        RefreshPinStatus()
                        Me.Invoke(New MethodInvoker(Sub() ButtonRefreshPins.Select()))

                    ElseIf e.Argument(1) = DataRequestedEnum.Status Then

                        RefreshPinStatus()

                    End If

                Case TABNAME_PSTN

                    If e.Argument(1) = DataRequestedEnum.All Then

                        RefreshPSTNData()
                        Me.Invoke(New MethodInvoker(Sub() ButtonRefreshPSTN.Select()))

                    ElseIf e.Argument(1) = DataRequestedEnum.Status Then

                        ' For the PSTN tab, a status request does only the general poll; no
                        ' PSTN-specific status read is made.
                        RegularPoll()

                    End If

                Case TABNAME_RELAYS

                    If e.Argument(1) = DataRequestedEnum.All Then

                        RefreshRelayData()
                        RefreshRelayStatus()
                        Me.Invoke(New MethodInvoker(Sub() ButtonRefreshRelays.Select()))

                    ElseIf e.Argument(1) = DataRequestedEnum.Status Then

                        RefreshRelayStatus()

                    End If

                Case TABNAME_SMS

                    If e.Argument(1) = DataRequestedEnum.All Then

                        RefreshMessagingData()
                        Me.Invoke(New MethodInvoker(Sub() ButtonRefreshMessages.Select()))

                    ElseIf e.Argument(1) = DataRequestedEnum.Status Then

                        RegularPoll()

                    End If

                Case TABNAME_ADDITIONAL

                    Dim TEMP_LABEL As String = System.Reflection.MethodBase.GetCurrentMethod().Name
                    ' Loads data for every tab DisplayTab reports as shown, in one pass, with
                    ' hidden tabs skipped. Progress is reported after each group in steps of
                    ' roughly a sixth. The final report of 100 is what hides the Additional
                    ' progress bar.
                    If e.Argument(0) = DataDirectionEnum.Download Then

                        RefreshConnectionData()
                        RefreshNtpAlternativePool()

                        If DisplayTab(tabdc09tx) Then
                            RefreshDc09TxData()
                        End If

                        BackgroundWorker.ReportProgress(17, TEMP_LABEL)

                        If DisplayTab(tabpanel) Then
                            RefreshPanelInterfaceData()
                        End If

                        BackgroundWorker.ReportProgress(33, TEMP_LABEL)

                        If DisplayTab(tabalarms) Then
                            RefreshAlarmData()
                        End If

                        BackgroundWorker.ReportProgress(50, TEMP_LABEL)

                        If DisplayTab(tabpins) Then
                            RefreshPinData()
                        End If

                        BackgroundWorker.ReportProgress(50, TEMP_LABEL)

                        If DisplayTab(tabpstn) Then
                            RefreshPSTNData()
                        End If

                        BackgroundWorker.ReportProgress(67, TEMP_LABEL)

                        If DisplayTab(tabSMS) Then
                            RefreshMessagingData()
                        End If

                        BackgroundWorker.ReportProgress(83, TEMP_LABEL)

                        If DisplayTab(tabrelays) Then
                            RefreshRelayData()
                        End If

                        BackgroundWorker.ReportProgress(100, TEMP_LABEL)

                    ElseIf e.Argument(0) = DataDirectionEnum.Upload Then

                    End If

                ' Any tab without its own case only polls, whatever the argument holds.
                Case Else

                    RegularPoll()

            End Select

            ' Returns the requested scope rather than a data value, so the completed handler can
            ' choose its display path. This line is reached only when no exception was thrown
            ' above.
            e.Result = e.Argument(1)

        Catch ex As Exception

            ' The exception is logged and swallowed, so the worker still completes normally, with
            ' e.Error Nothing and e.Result unset.
            log.ErrorLogging(ex, "")

        End Try

    End Sub

    ''' <summary>
    ''' Raised by ReportProgress; in this file only the Additional tab's download path reports
    ''' progress. Each tab writes its own bar and hides it once the value reaches 100. A value
    ''' outside a bar's Minimum–Maximum range throws, and that exception is caught and logged below.
    ''' </summary>
    Private Sub BackgroundWorker_ProgressChanged(sender As System.Object, e As System.ComponentModel.ProgressChangedEventArgs) Handles BackgroundWorker.ProgressChanged

        Try

            Select Case CurrentName

                Case TABNAME_PASSWORD

                Case TABNAME_SERVICEMODE

                Case TABNAME_COMMUNICATIONS

                    ProgressBarCommunications.Value = e.ProgressPercentage
                    If e.ProgressPercentage >= 100 Then

                        ProgressBarCommunications.Hide()

                    End If
                Case TABNAME_DC09TX

                    ProgressBarDc09TxInterface.Value = e.ProgressPercentage
                    If e.ProgressPercentage >= 100 Then

                        ProgressBarDc09TxInterface.Hide()

                    End If
                Case TABNAME_PANELINTERFACE

                    ProgressBarPanelInterface.Value = e.ProgressPercentage
                    If e.ProgressPercentage >= 100 Then

                        ProgressBarPanelInterface.Hide()

                    End If
                Case TABNAME_ALARMS

                    ProgressBarAlarms.Value = e.ProgressPercentage
                    If e.ProgressPercentage >= 100 Then

                        ProgressBarAlarms.Hide()

                    End If
                Case TABNAME_PINS

                    ProgressBarPins.Value = e.ProgressPercentage
                    If e.ProgressPercentage >= 100 Then

                        ProgressBarPins.Hide()

                    End If
                Case TABNAME_PSTN

                    ProgressBarPSTN.Value = e.ProgressPercentage
                    If e.ProgressPercentage >= 100 Then

                        ProgressBarPSTN.Hide()

                    End If
                Case TABNAME_RELAYS

                    ProgressBarRelay.Value = e.ProgressPercentage
                    If e.ProgressPercentage >= 100 Then

                        ProgressBarRelay.Hide()

                    End If
                Case TABNAME_SMS

                    ProgressBarMessaging.Value = e.ProgressPercentage
                    If e.ProgressPercentage >= 100 Then

                        ProgressBarMessaging.Hide()

                    End If
                Case TABNAME_ADDITIONAL

                    ' UserState is an Object compared late-bound with a string. Reports tagged
                    ' with any other name leave the bar untouched.
                    If e.UserState = "BackgroundWorker_DoWork" Then
                        ProgressBarAdditional.Value = e.ProgressPercentage

                        If e.ProgressPercentage >= 100 Then
                            ProgressBarAdditional.Hide()
                        End If
                    End If

            End Select

            If BackgroundWorker.IsBusy Then

                Select Case MyConnectionInfo.ConnectionType

                    Case ClsGeneral.ConnectionType.TCP

                    Case ClsGeneral.ConnectionType.Serial

                End Select

            End If

        Catch ex As Exception

            log.ErrorLogging(ex, "")

        End Try

    End Sub

    ''' <summary>
    ''' Runs after DoWork returns. For most tabs an All result unlocks the tabs and then displays
    ''' both settings and status, while a Status result only redisplays the status.
    ''' BackGroundStateChange runs last unless an exception stops the handler first.
    ''' </summary>
    Private Sub BackgroundWorker_RunWorkerCompleted(sender As Object, e As System.ComponentModel.RunWorkerCompletedEventArgs) Handles BackgroundWorker.RunWorkerCompleted

        Try

            Select Case CurrentName

                Case TABNAME_PASSWORD

                    ' Password work is direction-based, so this branch does not read e.Result; it
                    ' unlocks the tabs and shows the unit information either way.
                    UnlockTabs()
                    DisplayUnitInformation()

                Case TABNAME_SERVICEMODE

                    UnlockTabs()

                Case TABNAME_COMMUNICATIONS

                    If e.Result = DataRequestedEnum.All Then

                        UnlockTabs()
                        DisplayConnectionStatus()
                        DisplayConnectionInformation()

                    ElseIf e.Result = DataRequestedEnum.Status Then

                        DisplayConnectionStatus()

                    End If
                Case TABNAME_DC09TX

                    If e.Result = DataRequestedEnum.All Then

                        UnlockTabs()
                        DisplayDc09TxInformation()

                    ElseIf e.Result = DataRequestedEnum.Status Then


                    End If
                Case TABNAME_PANELINTERFACE

                    If e.Result = DataRequestedEnum.All Then

                        UnlockTabs()
                        DisplayPanelInterfaceInformation()
                        DisplayPanelInterfaceStatus()

                    ElseIf e.Result = DataRequestedEnum.Status Then

                        DisplayPanelInterfaceStatus()

                    End If
                Case TABNAME_ALARMS

                    If e.Result = DataRequestedEnum.All Then

                        UnlockTabs()
                        DisplayAlarmInformation()
                        DisplayAlarmStatus()

                    ElseIf e.Result = DataRequestedEnum.Status Then

                        DisplayAlarmStatus()

                    End If
                Case TABNAME_PINS

                    If e.Result = DataRequestedEnum.All Then

                        UnlockTabs()
                        ChangeFormat(MyDeviceInfo.AlarmFormat)
                        DisplayPinInformation()    'Change Format before displaying Pin Information
                        DisplayPinStatus()

                    ElseIf e.Result = DataRequestedEnum.Status Then

                        DisplayPinStatus()

                    End If
                Case TABNAME_PSTN

                    If e.Result = DataRequestedEnum.All Then

                        UnlockTabs()
                        DisplayPSTNInformation()


                    ElseIf e.Result = DataRequestedEnum.Status Then


                    End If
                Case TABNAME_RELAYS

                    If e.Result = DataRequestedEnum.All Then

                        UnlockTabs()
                        DisplayRelayInformation()
                        DisplayRelayStatus()

                    ElseIf e.Result = DataRequestedEnum.Status Then

                        DisplayRelayStatus()

                    End If
                Case TABNAME_SMS

                    If e.Result = DataRequestedEnum.All Then

                        UnlockTabs()
                        DisplayMessagingInformation()

                    ElseIf e.Result = DataRequestedEnum.Status Then


                    End If
                Case TABNAME_ADDITIONAL

                    ' Shows the pool read by RefreshNtpAlternativePool during the download pass.
                    ' The NTP group is editable only when the unit reports DC09 transmitter
                    ' support.
                    TextBoxNtpAlternativePool.Text = MyDeviceInfo.AlternativeNtpPool

                    If Features.SupportsDc09Transmitter Then

                        GroupBoxNTP.Enabled = True

                    Else

                        GroupBoxNTP.Enabled = False

                    End If

            End Select

            ' Called after the tab's display work, so a pending page refresh starts only once this
            ' worker's results are on screen.
            BackGroundStateChange()

        Catch ex As Exception

            log.ErrorLogging(ex, "")

        End Try

    End Sub

    ''' <summary>
    ''' DoRefresh marks a pending page refresh and is consumed once: it is cleared only after
    ''' RefreshPage returns. Without a pending refresh, tabs are unlocked here only for TCP
    ''' connections; on serial connections the tabs stay as they are.
    ''' </summary>
    Private Sub BackGroundStateChange()

        If DoRefresh = True Then
            RefreshPage()
            DoRefresh = False

        Else

            If MyConnectionInfo.ConnectionType = ClsGeneral.ConnectionType.TCP Then UnlockTabs()

        End If

    End Sub

#End Region ' Background Worker

#Region "Unorganised"

    Private Sub GroupBoxPanelConnections_Enter(sender As System.Object, e As EventArgs)

    End Sub

    Private Sub GroupBoxNetworkInterfaces_Enter(sender As System.Object, e As EventArgs)

    End Sub

    ''' <summary>
    ''' Saves a 256×128-sized capture of the small display picture as a .bmp in the folder typed in
    ''' the text box. The file name joins the dialler identification, the date (ddMMyyyy), the time
    ''' (HHmmss) and a running counter, so a capture at 14:05:09 with the counter at 3 ends "_140509
    ''' Capture3.bmp". The counter is incremented before saving, so it also advances when the save
    ''' fails.
    ''' </summary>
    Private Sub TakeScreenshot_Click(sender As Object, e As EventArgs) Handles TakeScreenshot.Click

        Try

            Dim path As String = TextBoxTouchScreenCaptureLocation.Text

            TouchScreenCaptureNumber += 1

            Dim now_date As String = DateTime.Now.ToString("ddMMyyyy")
            Dim now_time As String = DateTime.Now.ToString("HHmmss")

            Dim TouchScreenCapture As Bitmap = New Bitmap(256, 128)

            ' TouchScreenCapture now refers to the picture box's own image, so the border drawn
            ' below is drawn onto that displayed image as well.
            TouchScreenCapture = PictureBoxDisplaySmall.Image


            Using gr As Graphics = Graphics.FromImage(TouchScreenCapture)
            ' Width - 1 and Height - 1 keep the one-pixel border inside the bitmap: on a
            ' 256-pixel-wide image the right edge lands on x = 255.
            gr.DrawRectangle(Pens.Black, 0, 0, TouchScreenCapture.Width - 1, TouchScreenCapture.Height - 1)
            End Using


            TouchScreenCapture.Save(IO.Path.Combine(path, MyDeviceInfo.DiallerIdentification & " " & now_date & "_" & now_time & " Capture" & TouchScreenCaptureNumber.ToString & ".bmp"))

        Catch ex As Exception

            log.ErrorLogging(ex, "")

        End Try

    End Sub

    ''' <summary>
    ''' Shows or hides the capture controls from the Touch_Screen_Capture setting. Enabling resets
    ''' the capture folder to Main.DefaultFolderPath, replacing any typed path; disabling leaves the
    ''' text as it was.
    ''' </summary>
    Private Sub Display_MMI_Capture()

        If My.Settings.Touch_Screen_Capture Then

            TakeScreenshot.Enabled = True
            TakeScreenshot.Visible = True
            TextBoxTouchScreenCaptureLocation.Enabled = True
            TextBoxTouchScreenCaptureLocation.Text = Main.DefaultFolderPath
            TextBoxTouchScreenCaptureLocation.Visible = True

        Else

            TakeScreenshot.Enabled = False
            TakeScreenshot.Visible = False
            TextBoxTouchScreenCaptureLocation.Enabled = False
            TextBoxTouchScreenCaptureLocation.Visible = False

        End If

    End Sub

    Private Sub btnClearEventLog_Click(sender As System.Object, e As EventArgs) Handles btnClearEventLog.Click

        RichTextBoxEventLog.Clear()

    End Sub

    ''' <summary>
    ''' Each command is queued first and EventNewEventCommand is set afterwards, so the comms side
    ''' finds the command when it wakes. TCP connections send a single command. Other connections
    ''' queue AT&amp;V31 and then AT&amp;V30, clearing the log box after each one.
    ''' </summary>
    Private Sub btnRefreshLog_Click(sender As System.Object, e As EventArgs) Handles btnRefreshLog.Click

        FormLoad = False

        If MyConnectionInfo.ConnectionType = ClsGeneral.ConnectionType.TCP Then

            comms.CommandEvent.Add("AT&V30" & vbNewLine)
            comms.EventNewEventCommand.Set()

        Else

            comms.CommandEvent.Add("AT&V31" & vbNewLine)
            comms.EventNewEventCommand.Set()

            ' These clears run on the UI thread straight after queueing, not after the unit
            ' replies.
            RichTextBoxEventLog.Clear()

            comms.CommandEvent.Add("AT&V30" & vbNewLine)
            comms.EventNewEventCommand.Set()

            RichTextBoxEventLog.Clear()

        End If

    End Sub

    ''' <summary>
    ''' Queues AT&amp;V31, the same command the non-TCP refresh path sends first, and wakes the
    ''' comms side through the same event.
    ''' </summary>
    Private Sub Button1_Click(sender As System.Object, e As EventArgs) Handles btnCancelLog.Click

        comms.CommandEvent.Add("AT&V31" & vbNewLine)
        comms.EventNewEventCommand.Set()

    End Sub

#End Region


#Region "Terminal"

    Private Sub ComboBox3_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles cbxCommandEntry.Validating

    End Sub

    ''' <summary>
    ''' When Enter is released, the typed text is queued with CRLF and kept in the dropdown history.
    ''' It is echoed to the terminal after a "&gt;" prefix, the entry is cleared, and then
    ''' EventNewCommand is set. An empty entry still sends a bare CRLF and adds an empty history
    ''' item. Repeated commands are added to the history again each time.
    ''' </summary>
    Private Sub ComboBox3_KeyUp(sender As Object, e As System.Windows.Forms.KeyEventArgs) Handles cbxCommandEntry.KeyUp

        Try

            If e.KeyCode = Keys.Enter Or e.KeyCode = Keys.Enter Then
                Pause = False
                FormLoad = False
                comms.CommandDiagnostics.Add(cbxCommandEntry.Text & vbCrLf)
                cbxCommandEntry.Items.Add(cbxCommandEntry.Text)
                RichTextBoxTerminalScreen.AppendText(">" & cbxCommandEntry.Text)
                cbxCommandEntry.Text = ""
                ' Signalled last, so the queued command is already in CommandDiagnostics when the
                ' comms side wakes.
                comms.EventNewCommand.Set()
            End If
        Catch ex As Exception

        End Try

    End Sub

#End Region ' Terminal

End Class
