' Runs the setup and shutdown of a Windows Forms configuration window for a connected terminal,
' and reads the terminal's identity. On load it opens a USB or serial link, or a TCP link, through
' the shared comms object, then caches the tab pages by name once the form is shown.
' RefreshUnitInformation queries the unit with AT-style commands and fills MyDeviceInfo and
' Features. DisplayUnitInformation and UpdateServiceMode read those results, so they depend on
' that query having run first. Continue sends the password and rearranges the tabs by service
' mode, and closing stops background work and releases the link through the same comms object.
Partial Public Class FrmConfiguration
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Advanced in steps of 6 by ImportServiceModeAndLanguage, once for each setting the unit
    ''' accepts.
    ''' </summary>
    Public WithEvents ProgressBarCommunications As Windows.Forms.ProgressBar
    ''' <summary>
    ''' Started only after a correct password, once UpdateUnitInformation has finished moving tabs.
    ''' </summary>
    Private WithEvents Timer As Windows.Forms.Timer 'To Fix Timer being fired while components being redrawn and moved about - Form locked pending Program load

    ''' <summary>
    ''' Checked by UpdateUnitInformation when the unit reports the link-SIM service mode; it is
    ''' disabled there for the model type that allows only the Connect modes.
    ''' </summary>
    Friend WithEvents RadioButtonTelraTixLinkSim As Windows.Forms.RadioButton
    ''' <summary>
    ''' Checked by UpdateUnitInformation for either of the two Connect service-mode values; it is
    ''' always re-enabled before the service-mode tab is shown.
    ''' </summary>
    Friend WithEvents RadioButtonTelraTixConnect As Windows.Forms.RadioButton

#Region "FORM SETUP"

    ''' <summary>
    ''' Runs before the form goes away: it stops diagnostic or event work if one of those tabs is
    ''' live, releases the link according to its type, and signals ConnectionShuttingDown. The
    ''' handler stays inside one Try, so a failure in any step is logged and skips the remaining
    ''' steps.
    ''' </summary>
    Private Sub FrmConfiguration_Closing(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.Closing

        Try
            'Is the active tab Diagnostics or MMI or Events?
            If TabControl.SelectedTab Is TabPageDiagnostics Or TabControl.SelectedTab Is TabPageRemoteMMI Or TabControl.SelectedTab Is TabPageEvent Then
                ' Only these three tabs start work that keeps reading the link, so the other tabs
                ' skip the cancel here. The Disposed handler still cancels in every case.
                CancelRunningTasks()
            End If

            'note that we are leaving
            If MyConnectionInfo.ConnectionType = ClsGeneral.ConnectionType.USB Or MyConnectionInfo.ConnectionType = ClsGeneral.ConnectionType.Serial Then

                ' The serial port is closed for both USB and Serial, because Load opened both
                ' kinds through OpenSerialPort.
                comms.CloseSerialPort()

            End If

            If MyConnectionInfo.ConnectionType = ClsGeneral.ConnectionType.TCP Then

                ' TCP links are torn down with Disconnecting rather than by closing a port.
                comms.Disconnecting()
            End If

            ' Sets the shutdown event for every connection type, after the link-specific teardown
            ' above.
            comms.ConnectionShuttingDown.Set()

            ' Disposing raises the Disposed event, so CancelRunningTasks runs a second time
            ' through FrmConfiguration_Disposed.
            MyBase.Dispose()

        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Runs the cancel on every disposal, including a dispose that never passed through Closing.
    ''' </summary>
    Private Sub FrmConfiguration_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        CancelRunningTasks()
    End Sub

    ''' <summary>
    ''' Stops background work in a fixed order. It signals the stop events first, then optionally
    ''' tells the unit to stop its diagnostic output, then cancels the BackgroundWorker. Each step
    ''' swallows its own exceptions, so a closed port or a missing worker never stops the later
    ''' steps.
    ''' </summary>
    Private Sub CancelRunningTasks()

        ' 1st, cancel the running tasks 

        Try
            ' Both events are set before any command is sent, so the loops that read diagnostics
            ' or the event log stop before SendCommand uses the link.
            comms.EventStopDiagnostics.Set()
            comms.EventStopEventLog.Set()
        Catch
            'nothing
        End Try

        ' SurpessDiagShutdown is copied from Features during identification. When it is True, the
        ' two shutdown commands are not sent at all.
        If SurpessDiagShutdown = False Then

            'turn off the local diagnostics port. No need to check the tab status as we wouldn't be reading comms anyway
            Try
                ' Cleared so that SendCommand is not treated as part of a tab change while the
                ' shutdown commands go out.
                comms.changingTab = False
                ' Both commands pass False and 200 where the identification queries pass True. The
                ' replies go into ReceiveData but are not checked.
                ReceiveData = comms.SendCommand("AT%I1=0%G8=0" & vbCrLf, MyConnectionInfo.ConnectionType, False, 200)
                ReceiveData = comms.SendCommand("AT&V31" & vbCrLf, MyConnectionInfo.ConnectionType, False, 200)
            Catch PortClosed As Exception
                'nothing
            End Try

        End If

        Try
            ' Placed last so the worker is asked to stop after the unit has been told to stop
            ' sending.
            BackgroundWorker.CancelAsync()
        Catch
            'nothing
        End Try

    End Sub

    ''' <summary>
    ''' Opens the link chosen in MyConnectionInfo and selects the first tab. It does this before
    ''' Shown, which relies on TabControl already holding its full page set.
    ''' </summary>
    Private Sub FrmConfiguration_Load(sender As Object, e As EventArgs) Handles Me.Load

        Try
            SaveFileDialog.AddExtension = True
            SaveFileDialog.DefaultExt = ".Txt"

            ' Every later command goes through this shared Comm instance. Closing and
            ' CancelRunningTasks use the same reference.
            comms = MyConnectionInfo.Comm

            If MyConnectionInfo.ConnectionType = ClsGeneral.ConnectionType.USB Or MyConnectionInfo.ConnectionType = ClsGeneral.ConnectionType.Serial Then
                If comms.OpenSerialPort(MyConnectionInfo.PortName, MyConnectionInfo.ConnectionType) = False Then

                    ' The form cannot close from inside Load, so Close is queued on the UI thread
                    ' and runs after Load returns. Execution still continues to the lines below.
                    Me.BeginInvoke(New MethodInvoker(AddressOf Close))

                End If

                Port = New IO.Ports.SerialPort

                Port = comms.SerialPort

            ElseIf MyConnectionInfo.ConnectionType = ClsGeneral.ConnectionType.TCP Then

                ' OpenIPPort returns a success flag. On failure the user sees a message box and
                ' the form is queued to close, the same way as the serial branch.
                Dim Success = comms.OpenIPPort

                If Success = False Then

                    MsgBox("Communications Problem")
                    Me.BeginInvoke(New MethodInvoker(AddressOf Close)) 'Force main thread to close form.

                End If

                Port = comms.TCPPort

            End If

            ' Forces page 0 to be selected and records its name under objLock, so CurrentName
            ' agrees with the visible tab from the start.
            TabControl.SelectedTab = TabControl.TabPages(0)
            SyncLock objLock

                CurrentName = TabControl.SelectedTab.Name

            End SyncLock

        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try

    End Sub

    ''' <summary>
    ''' Keeps a reference to each tab page, looked up by its name constant. Pages can then be
    ''' removed from TabControl and re-inserted later; for example, UpdateUnitInformation inserts
    ''' tabservicemode at index 0. If any name is absent, Item returns Nothing for that field.
    ''' </summary>
    Private Sub FrmConfiguration_Shown(sender As Object, e As EventArgs) Handles Me.Shown

        tabwelcome = TabControl.TabPages.Item(TABNAME_PASSWORD)
        tabservicemode = TabControl.TabPages.Item(TABNAME_SERVICEMODE)
        tabcomms = TabControl.TabPages.Item(TABNAME_COMMUNICATIONS)
        tabdc09tx = TabControl.TabPages.Item(TABNAME_DC09TX)
        tabpanel = TabControl.TabPages.Item(TABNAME_PANELINTERFACE)
        tabalarms = TabControl.TabPages.Item(TABNAME_ALARMS)
        tabpins = TabControl.TabPages.Item(TABNAME_PINS)
        tabpstn = TabControl.TabPages.Item(TABNAME_PSTN)
        tabrelays = TabControl.TabPages.Item(TABNAME_RELAYS)
        tabSMS = TabControl.TabPages.Item(TABNAME_SMS)
        tabDiagnostics = TabControl.TabPages.Item(TABNAME_DIAGNOSTICS)
        tabMMI = TabControl.TabPages.Item(TABNAME_MMI)
        tabAdditional = TabControl.TabPages.Item(TABNAME_ADDITIONAL)
        tabEvent = TabControl.TabPages.Item(TABNAME_EVENT)
        DynamicTabs(0)

        RefreshPage()

    End Sub

#End Region

#Region "INFO display"

    ''' <summary>
    ''' Reads the unit's identity one query at a time. Each query follows the same pattern: if the
    ''' reply contains OK, the reply is cleaned and stored, otherwise a default such as "" or 0 is
    ''' stored. Only the first command decides whether the rest are sent. Any exception, such as
    ''' CInt on a non-numeric reply, jumps to the single Catch and skips every query after it.
    ''' </summary>
    Private Sub RefreshUnitInformation()
        Try
            'First Determine what sort of unit we are talking to (basic type) and then what it's capable of.
            'ClsDiallerFeatures.WhatIsConnected() needs to be used after this function to set up the features available.
            With comms
                ' Gates everything below: if this reply lacks OK, no field of MyDeviceInfo is
                ' touched.
                ReceiveData = .SendCommand("ATE0V1%I1=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)

                If ReceiveData.Contains("OK") Then
                    ReceiveData = .SendCommand("AT%g8=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    ReceiveData = ""

                    If MyConnectionInfo.ConnectionType = ClsGeneral.ConnectionType.USB Then

                        ' This extra command is sent only over USB, before the information
                        ' queries.
                        ReceiveData = .SendCommand("AT%I30=63" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)

                    End If

                    ReceiveData = .SendCommand("AT%I103?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ' CleanResponse takes ReceiveData ByRef-style and rewrites it, so the
                        ' stored value is the cleaned reply, not the raw text.
                        CleanResponse(ReceiveData, True)
                        MyDeviceInfo.PackagingName = ReceiveData
                    Else
                        MyDeviceInfo.PackagingName = ""
                    End If

                    ReceiveData = .SendCommand("ATI7" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        CleanResponse(ReceiveData, True)
                        MyDeviceInfo.FirmwareName = ReceiveData.Trim
                    Else
                        MyDeviceInfo.FirmwareName = ""
                    End If

                    ReceiveData = .SendCommand("ATI8" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        CleanResponse(ReceiveData, True)
                        If ReceiveData.Contains("IRIS") Then
                            ' Keeps the text from the first "v" up to, but not including, the last
                            ' character. For "Model v2.10." the length is 12 and "v" is at 6, so
                            ' count is 12-1-6 = 5, giving "v2.10". The Replace then strips "v" to
                            ' leave "2.10".
                            Dim firstIndex As Int16 = ReceiveData.IndexOf("v")
                            If firstIndex >= 0 Then
                                Dim count As Int16 = ReceiveData.Length - 1 - firstIndex
                                ReceiveData = ReceiveData.Substring(firstIndex, count)
                            End If
                        End If
                        ' Replace removes every "v" in the reply, not only the leading one.
                        MyDeviceInfo.FirmwareVersion = ReceiveData.Replace("v", "")
                    Else
                        MyDeviceInfo.FirmwareVersion = ""
                    End If

                    ReceiveData = .SendCommand("AT%T18?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        CleanResponse(ReceiveData, True)
                        ' A value of 0, whether reported or defaulted, is later shown as an
                        ' unknown-compatibility warning by DisplayUnitInformation.
                        MyDeviceInfo.TerminalToolboxCompatibilityVersion = CInt(ReceiveData)
                    Else
                        MyDeviceInfo.TerminalToolboxCompatibilityVersion = 0
                    End If

                    ' Passed to SendCommand in place of the True flag used elsewhere, and raised
                    ' after each empty reply. The three attempts use 100, 201 and 402, because
                    ' each retry adds 100 times the counter plus 1.
                    Dim repeats As Int32 = 100

                    ' At most three ATI3 attempts. An empty reply retries, a reply without OK sets
                    ' "Unknown" and leaves, and any other reply identifies the unit and leaves.
                    For counter As Int32 = 1 To 3
                        ReceiveData = .SendCommand("ATI3" & vbCrLf, MyConnectionInfo.ConnectionType, repeats, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, True)
                            ' For this reply the identity is taken from ATI7, or from ATI4 if ATI7
                            ' gives nothing. Only if both give nothing is the fixed fallback model
                            ' string used.
                            If ReceiveData.Contains("Serial to Ethernet") Then
                                Dim iris_variant As String = ""
                                Try

                                    iris_variant = .SendCommand("ATI7" & vbCrLf, MyConnectionInfo.ConnectionType, repeats, 200)

                                    If iris_variant IsNot Nothing AndAlso iris_variant.Contains("OK") Then
                                        CleanResponse(iris_variant, False)
                                    End If

                                    ' The ATI4 fallback is tried only when the ATI7 reply was
                                    ' Nothing or empty.
                                    If iris_variant Is Nothing OrElse iris_variant = "" Then

                                        iris_variant = .SendCommand("ATI4" & vbCrLf, MyConnectionInfo.ConnectionType, repeats, 200)

                                        If iris_variant IsNot Nothing AndAlso iris_variant.Contains("OK") Then
                                            CleanResponse(iris_variant, False)
                                        End If

                                    End If

                                Catch ex As Exception

                                End Try

                                If iris_variant Is Nothing OrElse iris_variant = "" Then
                                    ReceiveData = "Iris Touch 440 NG "
                                Else
                                    ReceiveData = iris_variant

                                End If

                            End If
                            If Trim(ReceiveData) = "" Then
                                ' An empty identity jumps to the retry step below. If all three
                                ' attempts are empty, the loop ends with DiallerIdentification and
                                ' Features left as they were before this call.
                                GoTo DEVICE_IDENTIFICATION_RETRY
                            End If
                            MyDeviceInfo.DiallerIdentification = Trim(ReceiveData)

                            ' Features is built from the unit's own identity before the packaging
                            ' name can replace it below, so feature detection never sees the
                            ' display name.
                            Features = New ClsDiallerFeatures(MyDeviceInfo.DiallerIdentification, MyDeviceInfo.FirmwareVersion)

                            If MyDeviceInfo.PackagingName.Trim() <> "" Then
                                ' Builds the display name. For example, packaging "Unit", version
                                ' "2.10" and firmware "X" give "Unit v2.10 (Firmware X)".
                                MyDeviceInfo.DiallerIdentification = MyDeviceInfo.PackagingName.Trim & " v" & MyDeviceInfo.FirmwareVersion.Trim & " (Firmware " & MyDeviceInfo.FirmwareName & ")"
                            Else
                                MyDeviceInfo.DiallerIdentification = MyDeviceInfo.DiallerIdentification
                            End If
                            ' This value decides later whether CancelRunningTasks sends its
                            ' shutdown commands.
                            SurpessDiagShutdown = Features.SurpessDiagShutdown
                            GoTo DEVICE_IDENTIFICATION_END
                        Else
                            MyDeviceInfo.DiallerIdentification = "Unknown"
                            GoTo DEVICE_IDENTIFICATION_END
                        End If
DEVICE_IDENTIFICATION_RETRY:
                        repeats = repeats + (100 * counter) + 1
                    Next
' Both exits from the identification loop land here, and so does the loop ending after three empty
' replies.
DEVICE_IDENTIFICATION_END:
                    ReceiveData = .SendCommand("ATI4" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        CleanResponse(ReceiveData, True)
                        MyDeviceInfo.DiallerBuild = ReceiveData
                    Else
                        MyDeviceInfo.DiallerBuild = "Unknown"
                    End If

                    ReceiveData = .SendCommand("AT%i77?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        CleanResponse(ReceiveData, True)
                        MyDeviceInfo.SerialNumber = ReceiveData
                    Else
                        MyDeviceInfo.SerialNumber = ""
                    End If

                    ' The changeset query is sent only when Features reports support for it;
                    ' otherwise the field is cleared.
                    If Features.HasChangesetNumber Then
                        ReceiveData = .SendCommand("ATi9" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, True)
                            MyDeviceInfo.ChangesetNumber = ReceiveData
                        Else
                            MyDeviceInfo.ChangesetNumber = ""
                        End If
                    Else
                        MyDeviceInfo.ChangesetNumber = ""
                    End If

                    ' Pin and relay counts are read from the unit only for this family. A missing
                    ' OK leaves the values Features already held.
                    If Features.IsTouchNG Then
                        ReceiveData = .SendCommand("AT%g155?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, True)
                            Features.number_of_pins = CShort(ReceiveData)
                        End If

                        ReceiveData = .SendCommand("AT%g156?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, True)
                            Features.number_of_Relays = CShort(ReceiveData)
                        End If
                    End If

                    'Surely servicemode is dependent on the type of terminal? If so, wouldn't there be more than two possibilities?
                    ReceiveData = .SendCommand("AT%I98?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        CleanResponse(ReceiveData, True)

                        Features.ServiceMode = True 'this isn't right. service mode should be the 98 value
                        ' The numeric mode stored here is what UpdateServiceMode and
                        ' UpdateUnitInformation compare against the ClsDiallerFeatures constants.
                        MyDeviceInfo.ServiceMode = CInt(ReceiveData)
                    Else
                        Features.ServiceMode = False
                    End If

                    If Features.IsTouchNG Then
                        ReceiveData = .SendCommand("AT!P23?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)

                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, True)
                            ' CBool turns any non-zero numeric reply into True; a non-numeric
                            ' reply throws and ends the whole method through the Catch.
                            Features.PSTN = CBool(ReceiveData)
                        End If
                    End If

                    ReceiveData = .SendCommand("AT%T2?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        CleanResponse(ReceiveData, True)
                        ' Stored only on OK. Otherwise Language keeps its earlier value.
                        MyDeviceInfo.Language = CInt(ReceiveData)
                    End If

                Else
                    ' The result of InStr is not used, so a failed first command simply leaves
                    ' MyDeviceInfo unchanged.
                    InStr(ReceiveData, "ERROR")

                End If

            End With

            'Need to ensure that we have some unit information before letting the software continue

        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try

    End Sub

    ''' <summary>
    ''' Shows what RefreshUnitInformation found, then enables Continue. The result is shown on the
    ''' labels and in the window title.
    ''' </summary>
    Private Sub DisplayUnitInformation()
        Try

            If MyDeviceInfo.DiallerIdentification IsNot Nothing Then
                LabelDiallerInformation.Text = "Terminal Model: " & MyDeviceInfo.DiallerIdentification
            Else
                ' When there is no identity, the form is closed before the message is shown. The
                ' remaining lines still run unless an exception is caught.
                Me.Close()
                MsgBox("Could not connnect")
            End If

            ' The placeholder text is replaced only once, because the new title no longer contains
            ' it. This keeps a repeat call from stacking model names.
            If Me.Text.Contains("[AccountName]") Then
                Me.Text = "Account : [AccountName] | Model : " & MyDeviceInfo.DiallerIdentification
            End If

            'If we have some serial number data
            If Not MyDeviceInfo.SerialNumber = "" Then
                LabelBuildInformation.Text = "Serial Number:" & MyDeviceInfo.SerialNumber
                LabelBuildInformation.Visible = True
                ' Appends to the title, so every call with a serial number adds the text again.
                Me.Text = Me.Text & " Serial Number:" & MyDeviceInfo.SerialNumber
            Else
                LabelBuildInformation.Visible = False
            End If

            ' Three outcomes: a version newer than this build gives a red warning, 0 gives a black
            ' unknown-version warning, and any other value hides the label.
            If MyDeviceInfo.TerminalToolboxCompatibilityVersion > ClsGeneral.TOOLBOX_CURRENT_TERMINAL_COMPATIBILITY_VERSION Then
                LabelCompatibilityWarning.Visible = True
                LabelCompatibilityWarning.Text = "Updated Toolbox may be required for this terminal, please check on TelraTix web site"
                LabelCompatibilityWarning.ForeColor = Color.Red
            ElseIf MyDeviceInfo.TerminalToolboxCompatibilityVersion = 0 Then
                LabelCompatibilityWarning.Visible = True
                LabelCompatibilityWarning.Text = "Old terminal version, compatibility with Toolbox is unknown"
                LabelCompatibilityWarning.ForeColor = Color.Black
            Else
                LabelCompatibilityWarning.Visible = False
            End If

            ' Runs before Continue is enabled, so the tabs already match the service mode when the
            ' user can proceed.
            UpdateServiceMode()

            ButtonContinue.Enabled = True

        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Maps the reported service mode to a label and to tab availability. When the unit has no
    ''' service-mode support, only the label changes and the tabs keep their current state. The DC09
    ''' tab is disabled afterwards for any unit without that transmitter, whichever branch ran.
    ''' </summary>
    Private Sub UpdateServiceMode()

        If Features.ServiceMode = True Then
            Select Case MyDeviceInfo.ServiceMode

                Case ClsDiallerFeatures.SERVICE_MODE_NONE
                    Me.LabelServiceMode.Text = "Service Mode: Not set"
                Case ClsDiallerFeatures.SERVICE_MODE_TELRATIX_CONNECT
                    Me.LabelServiceMode.Text = "Service Mode: TelraTix Connect"
                ' The three GPRS fields are turned off only in this case and are never re-enabled
                ' by this method.
                Case ClsDiallerFeatures.SERVICE_MODE_LINK_SIM
                    'deactivate the fields as they are not available on LINK SIMS
                    TextBoxGPRSAPN.Enabled = False
                    TextBoxGPRSPassword.Enabled = False
                    TextBoxGPRSUser.Enabled = False
                    Me.LabelServiceMode.Text = "Service Mode: TelraTix LINK SIM"
                Case ClsDiallerFeatures.SERVICE_MODE_IRIS_STANDARD
                    Me.LabelServiceMode.Text = "Service Mode: IRIS Standard"
                Case ClsDiallerFeatures.SERVICE_MODE_TELRATIX_CONNECT_MQTT
                    Me.LabelServiceMode.Text = "Service Mode: TelraTix Connect"
                Case ClsDiallerFeatures.SERVICE_MODE_IRIS_ESIM
                    Me.LabelServiceMode.Text = "Service Mode: IRIS eSIM"
            End Select

            ' Both Connect variants count as Connect mode for the tab rules below.
            Dim SERVICE_MODE_CONNECT As Boolean = MyDeviceInfo.ServiceMode = ClsDiallerFeatures.SERVICE_MODE_TELRATIX_CONNECT OrElse MyDeviceInfo.ServiceMode = ClsDiallerFeatures.SERVICE_MODE_TELRATIX_CONNECT_MQTT

            'configure the tab pages:
            If SERVICE_MODE_CONNECT = True Then

                'disable menu functionality
                Me.LabelConnectServiceModeWarning.Visible = True
                ' In Connect mode only Communications and Relays stay usable, and the DC09 tab is
                ' left as it was.
                Me.TabPageCommunications.Enabled = True
                Me.TabPageRelays.Enabled = True
                Me.TabPagePanelInterface.Enabled = False
                Me.TabPageAlarms.Enabled = False
                Me.TabPagePins.Enabled = False
                Me.TabPageMessaging.Enabled = False
                Me.TabPagePSTN.Enabled = False
                Me.TabPageAdditional.Enabled = False
                Me.TabPageRemoteMMI.Enabled = False

            Else
                'enable menu functionality
                Me.LabelConnectServiceModeWarning.Visible = False
                ' Every configuration tab is re-enabled here. The DC09 check below can still turn
                ' that tab off again.
                Me.TabPageCommunications.Enabled = True
                Me.TabPageDc09Transmission.Enabled = True
                Me.TabPagePanelInterface.Enabled = True
                Me.TabPageAlarms.Enabled = True
                Me.TabPagePins.Enabled = True
                Me.TabPageRelays.Enabled = True
                Me.TabPageMessaging.Enabled = True
                Me.TabPagePSTN.Enabled = True
                Me.TabPageAdditional.Enabled = True
                Me.TabPageRemoteMMI.Enabled = True

            End If

        Else
            LabelServiceMode.Text = "Service Mode: Not supported"

        End If

        If Features.SupportsDc09Transmitter = False Then
            TabPageDc09Transmission.Enabled = False
        End If

    End Sub


#End Region

#Region "INFO Update"

    ''' <summary>
    ''' Sends the password and, if the unit accepts it, moves the form past the password page. The
    ''' destination is the service-mode page or the Communications page, and either path starts
    ''' Timer. A reply of Nothing exits silently. A reply with neither OK nor ERROR leaves
    ''' PasswordOK unchanged.
    ''' </summary>
    Private Sub UpdateUnitInformation()

        Try
            With comms

                ' The password is sent between double quotes; embedded quote characters are not
                ' escaped.
                ReceiveData = .SendCommand("AT%M2=""" & MyDeviceInfo.PasswordCurrent & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)

                If ReceiveData Is Nothing Then
                    Exit Sub
                End If

                If ReceiveData.Contains("OK") Then
                    MyDeviceInfo.PasswordOK = True
                    ' And binds tighter than Or here, so this reads as (service mode supported And
                    ' mode NONE) Or (mode is the MQTT Connect value And the model matches). For
                    ' example, an MQTT-mode unit of that model takes this branch even when
                    ' Features.ServiceMode is False.
                    If Features.ServiceMode = True And MyDeviceInfo.ServiceMode = ClsDiallerFeatures.SERVICE_MODE_NONE Or (MyDeviceInfo.ServiceMode = ClsDiallerFeatures.SERVICE_MODE_TELRATIX_CONNECT_MQTT And Features.ModelType = "DS2220") Then

                        'First, we want to know what the current servicemode is.
                        RadioButtonTelraTixConnect.Checked = False
                        RadioButtonTelraTixLinkSim.Checked = False
                        RadioButtonIRISStandard.Checked = False
                        RadioButtonIRISEsim.Checked = False

                        ' With mode NONE no case matches, so every radio button stays unchecked
                        ' until the user picks one.
                        Select Case MyDeviceInfo.ServiceMode
                            Case ClsDiallerFeatures.SERVICE_MODE_TELRATIX_CONNECT

                                RadioButtonTelraTixConnect.Checked = True

                            Case ClsDiallerFeatures.SERVICE_MODE_TELRATIX_CONNECT_MQTT

                                RadioButtonTelraTixConnect.Checked = True

                            Case ClsDiallerFeatures.SERVICE_MODE_LINK_SIM

                                RadioButtonTelraTixLinkSim.Checked = True

                            Case ClsDiallerFeatures.SERVICE_MODE_IRIS_STANDARD

                                RadioButtonIRISStandard.Checked = True

                            Case ClsDiallerFeatures.SERVICE_MODE_IRIS_ESIM

                                RadioButtonIRISEsim.Checked = True

                        End Select

                        'secondly, we want them to be able to change it
                        Me.RadioButtonTelraTixConnect.Enabled = True
                        If Features.ModelType = "DS2220" Then
                            'disable LINK SIM and Standard setups 
                            RadioButtonIRISStandard.Enabled = False
                            RadioButtonTelraTixLinkSim.Enabled = False

                        Else
                            RadioButtonIRISStandard.Enabled = True
                            RadioButtonTelraTixLinkSim.Enabled = True
                        End If

                        'we need to show the service mode tab to enable users to choose the correct settings, determine the device language and then determine its servicemode    
                        Me.TabControl.TabPages.Insert(0, tabservicemode)
                        Me.TabControl.SelectedTab = TabControl.TabPages.Item(TABNAME_SERVICEMODE)
                        Me.TabControl.TabPages.Remove(TabControl.TabPages.Item(TABNAME_PASSWORD))
                        ' Mono leaves a page inserted in front of the selected one hidden.
                        tabservicemode.Show()
                        Timer.Start()

                    Else
                        'set up tabs for serviceMode
                        DynamicTabs(1)
                        TabControl.SelectedTab = TabControl.TabPages.Item(TABNAME_COMMUNICATIONS)

                        Timer.Start()
                    End If


                ElseIf ReceiveData.Contains("ERROR") Then
                    MyDeviceInfo.PasswordOK = False
                    MsgBox("Password Invalid!")
                End If

            End With

        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try

    End Sub

    ''' <summary>
    ''' Copies the desired service mode and language from DesiredDeviceInfo onto both MyDeviceInfo
    ''' and the unit. MyDeviceInfo is updated before the command is sent, so it holds the desired
    ''' values even if the unit rejects them. There is no Try here, so any exception goes to the
    ''' caller.
    ''' </summary>
    Private Sub ImportServiceModeAndLanguage()

        'As the build serviceMode differs from the desired servicemode of the file being imported, the servicemode of the build will
        'need modifying to match, this will override any servicemode import settings from the file

        'Change service mode to match program
        'isn't this what Button continue_click is trying to do?
        If Features.ServiceMode = True Then

            MyDeviceInfo.ServiceMode = DesiredDeviceInfo.ServiceMode
            ' The mode is written only when the unit supports service modes; the language below is
            ' always written.
            ReceiveData = comms.SendCommand("AT%i98=" & (DesiredDeviceInfo.ServiceMode) & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)

            If ReceiveData.Contains("OK") Then
                ' Each accepted setting adds 6 to the progress bar, so a full success adds 12.
                ProgressBarCommunications.Increment(6)
            End If

        End If

        'Change language
        MyDeviceInfo.Language = DesiredDeviceInfo.Language
        ReceiveData = comms.SendCommand("AT%T2=" & (DesiredDeviceInfo.Language) & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)

        If ReceiveData.Contains("OK") Then
            ProgressBarCommunications.Increment(6)
        End If

    End Sub

#End Region

#Region "BUTTON FUNCTIONALITY"

    ''' <summary>
    ''' Trims the typed password before it is stored and sent, so leading and trailing spaces are
    ''' never part of it.
    ''' </summary>
    Private Sub ButtonContinue_Click(sender As Object, e As EventArgs) Handles ButtonContinue.Click

        Try

            MyDeviceInfo.PasswordCurrent = Trim(Me.TextBoxPassword.Text)
            UpdateUnitInformation()

        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try

    End Sub

    ''' <summary>
    ''' Every time the box gains focus, it clears any earlier text and switches to masked input, so
    ''' an old or default value is never resent by mistake.
    ''' </summary>
    Private Sub TextBoxPassword_Enter(sender As Object, e As EventArgs) Handles TextBoxPassword.Enter

        TextBoxPassword.Text = ""
        TextBoxPassword.PasswordChar = "*"c

    End Sub

#End Region

End Class
