Imports System.Text

Partial Public Class FrmConfiguration
    Inherits Form

#Region "Communications Methods"

    ''' <summary>
    ''' Runs on the BackgroundWorker thread. Reads, one query per setting, the registers that
    ''' UpdateConnectionData writes, gated by the same Features. Failed settings are collected and
    ''' shown together; tabcommsState is set only when none failed.
    ''' </summary>
    Private Sub RefreshConnectionData()

        ' Each query that fails adds its display name here on its own line. At the end, an empty
        ' builder means every attempted read succeeded. Settings skipped because a feature is off
        ' add nothing.
        Dim errMsg As New StringBuilder
        ' Progress is reported in eighths: seven intermediate calls plus the final 100. Since 100
        ' / total is a Double division, step 1 is 12.5 and step 3 is 37.5. Converting to the
        ' Integer that ReportProgress takes rounds half to even, giving 12 and 38.
        Dim total As Integer = 8

        ' Only IRISDataReceivedException is caught per setting. Any other exception, such as CInt
        ' or CBool failing on an unexpected reply, leaves this Try at once. The remaining queries
        ' and the tabcommsState update are then skipped, and control goes to the handler at the
        ' end.
        Try
            ' The password check comes first, so no setting is queried on a unit that refused it.
            ' The refusal is reported through PasswordFail on the UI thread.
            If CheckPassword() Then

                ' Disable GSM and Status Updates
                ReceiveData = comms.SendCommand("ATE0V1%I1=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)

                ' Every value read is stored in the shared MyDeviceInfo, which
                ' DisplayConnectionInformation later copies into the controls. A setting whose
                ' query fails, or whose feature is off, keeps whatever value it held before this
                ' refresh.
                With MyDeviceInfo

                    Try
                        .Account = QueryConnectionSetting("AT%i13?")
                        ' The connection list shows the account in this unit's row.
                        Dim list As FrmConnection = My.Application.OpenForms("FrmConnection")
                        ' OpenForms returns Nothing when no FrmConnection is open, and the ?. then
                        ' skips the call. Invoke is needed because this code runs on the worker
                        ' thread, while the list's controls belong to the UI thread. It passes the
                        ' account and this connection's name.
                        list?.Invoke(New Action(Of String, String)(AddressOf list.UpdateUI_AccountName), .Account, MyConnectionInfo.ConnectionName)
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("Account")
                    End Try

                    Try
                        ' Passing True makes QueryConnectionSetting keep only the first word of
                        ' the reply and turn an undotted address into dotted form.
                        .ARCIP = QueryConnectionSetting("AT%i12?", True)
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("Iris ARC IP Address")
                    End Try

                    ' With the feature off, the query is not sent and AlarmTxProtocol keeps its
                    ' previous value.
                    If Features.SupportsDc09Transmitter = True Then
                        Try
                            .AlarmTxProtocol = CInt(QueryConnectionSetting("AT%i137?"))
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("Alarm Transmission Protocol")
                        End Try
                    End If

                    ' Step 1 of 8, reported whether or not the protocol was read.
                    BackgroundWorker.ReportProgress(100 / total)

                    ' Paths is the sum written by UpdateConnectionData: Ethernet 1, PSTN 4,
                    ' cellular 10, WiFi 16. Taking the largest weights first splits it back.
                    If Features.DisplayNetworkInterfaces Then
                        Try
                            .Paths = CInt(QueryConnectionSetting("AT%I25?"))
                            ' Example: a reply of 27 gives WiFi (rest 11), cellular (rest 1), no
                            ' PSTN, and Ethernet. A reply of 15 gives cellular (rest 5), PSTN
                            ' (rest 1), and Ethernet. The split is exact because each weight
                            ' exceeds the sum of all smaller ones: 1 < 4, 1+4 < 10, and 1+4+10 <
                            ' 16.
                            Dim rest As Integer = .Paths
                            .EnableWifi = rest >= 16
                            If .EnableWifi Then rest -= 16
                            .EnableGPRS = rest >= 10
                            If .EnableGPRS Then rest -= 10
                            .EnablePSTN = rest >= 4
                            If .EnablePSTN Then rest -= 4
                            ' Whatever remains after the PSTN step decides Ethernet. A value above
                            ' 31, which no combination of the four produces, would set every flag.
                            .EnableEth = rest >= 1
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("Alarm Network Paths")
                        End Try
                    End If

                    BackgroundWorker.ReportProgress(100 / total * 2)

                    If Features.Ethernet Then
                        ' DHCP is written as all three addresses empty
                        Try
                            .UnitIP = QueryConnectionSetting("AT%I4?", True)
                            ' Only the IP address decides the mode: an empty reply, after the
                            ' first-word split, means DHCP. If this query fails, EthernetDHCP
                            ' keeps its earlier value, even though the mask and gateway may still
                            ' be read.
                            .EthernetDHCP = (.UnitIP = "")
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("Ethernet IP Address")
                        End Try

                        Try
                            .SubnetMask = QueryConnectionSetting("AT%I8?", True)
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("Ethernet Subnet Mask")
                        End Try

                        Try
                            .GatewayIP = QueryConnectionSetting("AT%I9?", True)
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("Ethernet Gateway IP Address")
                        End Try

                        ' This report sits inside the Ethernet branch, so on units without
                        ' Ethernet the bar goes straight from step 2 to step 4.
                        BackgroundWorker.ReportProgress(100 / total * 3)

                        ' Ethernet 2 is nested in the Ethernet check, so its settings are read
                        ' only when the unit has both features.
                        If Features.HasEthernet2 Then
                            Try
                                .UnitEth2IP = QueryConnectionSetting("AT%I79?", True)
                            Catch ex As IRISDataReceivedException
                                errMsg.AppendLine("Ethernet 2 IP Address")
                            End Try

                            If Features.HasEthernet2CellularBridgeMode Then
                                Try
                                    .Eth2ClientIP = QueryConnectionSetting("AT%I102?", True)
                                Catch ex As IRISDataReceivedException
                                    errMsg.AppendLine("Ethernet 2 Client IP Address")
                                End Try
                            End If

                            Try
                                ' DisplayConnectionInformation treats mode 0 as the Ethernet 1
                                ' bridge and only then lets the Ethernet 2 address be edited.
                                .Eth2IPMode = CInt(QueryConnectionSetting("AT%I80?"))
                            Catch ex As IRISDataReceivedException
                                errMsg.AppendLine("Ethernet 2 IP Mode")
                            End Try

                            If Features.HasEthernet2CellularRoutedMode Then
                                Try
                                    ' CBool on the reply text accepts True, False or a number; 0
                                    ' gives False and any other number gives True.
                                    .Eth2Dhcp = CBool(QueryConnectionSetting("AT%I116?"))
                                Catch ex As IRISDataReceivedException
                                    errMsg.AppendLine("Ethernet 2 DHCP")
                                End Try
                            End If

                            Try
                                .Ethernet2EmulationMode = CInt(QueryConnectionSetting("AT%A15?"))
                            Catch ex As IRISDataReceivedException
                                errMsg.AppendLine("Ethernet 2 Emulation Mode")
                            End Try

                            Try
                                .Ethernet2RemoteAccess = CInt(QueryConnectionSetting("AT%I76?"))
                            Catch ex As IRISDataReceivedException
                                errMsg.AppendLine("Ethernet 2 Remote Access")
                            End Try
                        End If
                    End If

                    ' Step 4 is reported on every unit, whichever Ethernet branches ran.
                    BackgroundWorker.ReportProgress(100 / total * 4)

                    If Features.GPRS Then
                        Try
                            ' The user name, password, APN and SIM PIN are taken as plain text
                            ' replies, with no address conversion.
                            .GPRSUser = QueryConnectionSetting("AT%i2?")
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("Cellular User Name")
                        End Try

                        Try
                            .GPRSPassword = QueryConnectionSetting("AT%i3?")
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("Cellular Password")
                        End Try

                        Try
                            .GPRSAPN = QueryConnectionSetting("AT%g10?")
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("Access Point Name")
                        End Try

                        Try
                            .SimPin = QueryConnectionSetting("AT%G90?")
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("SIM Pin")
                        End Try

                        Try
                            ' Roaming is kept apart from the technology.
                            ' DisplayConnectionInformation combines the two, selecting code 255
                            ' when this is True.
                            .GPRSRoaming = CBool(QueryConnectionSetting("AT%g100?"))
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("Roaming")
                        End Try

                        ' The technology preference is written to %g163 or %g206 by Has3Gand4G
                        Try
                            If Features.Has3Gand4G = False Then
                                .GPRSTechnologyRequired = CInt(QueryConnectionSetting("AT%g163?"))
                            Else
                                .GPRSTechnologyRequired = CInt(QueryConnectionSetting("AT%g206?"))
                            End If
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("Cellular Technology")
                        End Try
                    End If

                    BackgroundWorker.ReportProgress(100 / total * 5)

                    If Features.WiFi Then
                        Try
                            ' The WiFi addresses below are read even when DHCP is on. While DHCP
                            ' is selected, DisplayConnectionStatus shows these same fields.
                            .WiFiDHCP = CBool(QueryConnectionSetting("AT%W7?"))
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("WiFi DHCP")
                        End Try

                        Try
                            .WiFiUnitIP = QueryConnectionSetting("AT%W8?", True)
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("WiFi IP Address")
                        End Try

                        Try
                            .WiFiSubnetMask = QueryConnectionSetting("AT%W9?", True)
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("WiFi Subnet Mask")
                        End Try

                        Try
                            .WiFiGatewayIP = QueryConnectionSetting("AT%W10?", True)
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("WiFi Gateway IP Address")
                        End Try

                        Try
                            .WifiSSID = QueryConnectionSetting("AT%W0?")
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("WiFi SSID")
                        End Try

                        ' The key cannot be read back; UpdateConnectionData skips this value
                        .WifiKey = "********"
                    End If

                    ' Step 6 is reported whether or not the unit has WiFi.
                    BackgroundWorker.ReportProgress(100 / total * 6)

                    Try
                        ' The UDL port is read on every unit, with no feature check, and must come
                        ' back as a number for CInt.
                        .IncomingUDLPort = CInt(QueryConnectionSetting("AT%I59?"))
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("Incoming UDL Port")
                    End Try

                    ' With this feature off, the three addresses are not read.
                    ' DisplayConnectionInformation still shows their old values in disabled boxes.
                    If Features.SupportsIncomingIpAddresses Then
                        Try
                            .IncomingTCP_1 = QueryConnectionSetting("AT%i36?", True)
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("Incoming TCP 1")
                        End Try

                        Try
                            .IncomingTCP_2 = QueryConnectionSetting("AT%i37?", True)
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("Incoming TCP 2")
                        End Try

                        Try
                            .IncomingTCP_3 = QueryConnectionSetting("AT%i38?", True)
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("Incoming TCP 3")
                        End Try
                    End If

                    BackgroundWorker.ReportProgress(100 / total * 7)

                    ' The subnets follow their own feature and are read independently of the
                    ' incoming addresses above.
                    If Features.SupportsIncomingTCPSubnet Then
                        Try
                            .IncomingSubNet_1 = QueryConnectionSetting("AT%i134?", True)
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("Incoming TCP 1 Subnet")
                        End Try

                        Try
                            .IncomingSubNet_2 = QueryConnectionSetting("AT%i135?", True)
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("Incoming TCP 2 Subnet")
                        End Try

                        Try
                            .IncomingSubNet_3 = QueryConnectionSetting("AT%i136?", True)
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("Incoming TCP 3 Subnet")
                        End Try
                    End If

                End With

                ' The bar completes before failures are reported, so it never stalls on a partial
                ' read.
                BackgroundWorker.ReportProgress(100)

                ' When any setting failed, tabcommsState keeps its previous value, so a partial
                ' read never marks the tab as current.
                If ReportUnrecovered(errMsg) Then tabcommsState = True

            Else
                ' Invoke waits until PasswordFail has run on the UI thread. No setting is queried
                ' or changed on this path.
                TabControl.Invoke(New DelegatePasswordFail(AddressOf PasswordFail))
            End If

        Catch ex As Exception
            ' Any unexpected exception ends the refresh here. It is logged, and the settings not
            ' yet reached are left as they were.
            log.ErrorLogging(ex, "")
            ' Completing the bar here as well lets the progress display finish even when the
            ' refresh stops early.
            BackgroundWorker.ReportProgress(100)
        End Try
    End Sub

    ''' <summary>
    ''' Sends one query and returns the reply without its "OK", with an address turned back into
    ''' dotted form when ipAddress is set. A reply without "OK" raises IRISDataReceivedException.
    ''' </summary>
    Private Function QueryConnectionSetting(ByVal command As String, Optional ByVal ipAddress As Boolean = False) As String
        ' The reply goes into the form field ReceiveData, so each call overwrites the previous
        ' reply. Callers take the returned string before the next query replaces it.
        ReceiveData = comms.SendCommand(command & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
        ' The check is a substring test anywhere in the reply, so a reply holding OK alongside
        ' other text passes and goes on to CleanResponse.
        If Not ReceiveData.Contains("OK") Then
            Throw New IRISDataReceivedException
        End If
        CleanResponse(ReceiveData, False)
        If ipAddress Then
            ' An address may be followed by its mask, as in the status replies
            ReceiveData = Split(Trim(ReceiveData), " ")(0)
            ' A dotted address of 12 characters, such as 192.168.1.10, is already dotted
            If Not ReceiveData.Contains(".") Then
                validation.ConverttoDottedIP(ReceiveData)
            End If
        End If
        ' The value returned is the field's current content, after any cleaning and conversion
        ' above.
        Return ReceiveData
    End Function

    ''' <summary>
    ''' Fills the Communications tab from MyDeviceInfo, the inverse of ValidateConnectionData, and
    ''' shows only the groups the unit's Features allow.
    ''' </summary>
    Private Sub DisplayConnectionInformation()
        Try
            ' The change handlers leave the tab marked current while the form is being filled
            FormLoad = True
            ' Values come from MyDeviceInfo as RefreshConnectionData left them, so any field that
            ' was not read shows its earlier value.
            With MyDeviceInfo
                ' Alarm receiving centre
                TextBoxAccountName.Text = .Account
                TextBoxIrisArcIP.Text = .ARCIP
                LabelAlarmTxProtocol.Visible = Features.SupportsDc09Transmitter
                RadioButtonIris.Visible = Features.SupportsDc09Transmitter
                RadioButtonDc09.Visible = Features.SupportsDc09Transmitter
                ' Any protocol value other than the DC-09 constant, including 0, leaves Iris
                ' selected, and the next line keeps exactly one of the pair checked. Setting
                ' Checked raises ConnectionFormChanged, which leaves tabcommsState alone while
                ' FormLoad is True.
                RadioButtonDc09.Checked = (.AlarmTxProtocol = ClsDiallerFeatures.ALARM_TRANSMISSION_PROTOCOL_DC09)
                RadioButtonIris.Checked = Not RadioButtonDc09.Checked

                ' Alarm network paths
                GroupBoxNetworkInterfaces.Visible = Features.DisplayNetworkInterfaces
                ' Each path check box appears only for an interface the unit has. The
                ' Ethernet-or-WiFi label appears only when the unit has both.
                CheckBoxEthernetPath.Visible = Features.Ethernet
                CheckBoxGPRSPath.Visible = Features.GPRS
                CheckBoxPSTNPath.Visible = Features.PSTN
                CheckBoxWiFiPath.Visible = Features.WiFi
                LabelEthOrWifi.Visible = Features.Ethernet And Features.WiFi
                ' These ticks come from the Paths split in RefreshConnectionData. Each change runs
                ' ConnectionFormChanged, which enables the cellular controls from
                ' CheckBoxGPRSPath.
                CheckBoxEthernetPath.Checked = .EnableEth
                CheckBoxGPRSPath.Checked = .EnableGPRS
                CheckBoxPSTNPath.Checked = .EnablePSTN
                CheckBoxWiFiPath.Checked = .EnableWifi

                ' Ethernet 1. Under DHCP, DisplayConnectionStatus shows the assigned addresses.
                GroupBoxIP.Visible = Features.Ethernet
                RadioButtonEth1DHCP.Checked = .EthernetDHCP
                RadioButtonEth1Manual.Checked = Not .EthernetDHCP
                If Not .EthernetDHCP Then
                    TextBoxEth1IP.Text = .UnitIP
                    TextBoxEth1Subnet.Text = .SubnetMask
                    TextBoxEth1Gateway.Text = .GatewayIP
                End If

                ' Ethernet 2
                GroupBoxComEth2.Visible = Features.HasEthernet2
                If Features.HasEthernet2 Then
                    ' The mode list is built only on the first display, and later displays keep
                    ' it. Whether Cellular Routed is offered is therefore fixed by Features at
                    ' that first fill.
                    If ComboBoxEth2Mode.Items.Count = 0 Then
                        Dim eth2Modes As New Dictionary(Of Integer, String)
                        eth2Modes.Add(ClsDiallerFeatures.ETH2_REMOTE_ACCESS_ETH1_BRIDGE, "Ethernet 1 Bridge")
                        eth2Modes.Add(ClsDiallerFeatures.ETH2_REMOTE_ACCESS_CELLULAR_BRIDGE, "Cellular Bridge")
                        If Features.HasEthernet2CellularRoutedMode Then
                            eth2Modes.Add(ClsDiallerFeatures.ETH2_REMOTE_ACCESS_CELLULAR_ROUTED, "Cellular Routed")
                        End If
                        ' The dictionary keys are the remote access codes compared with
                        ' SelectedValue below.
                        ComboBoxEth2Mode.DataSource = New BindingSource(eth2Modes, Nothing)
                    End If
                    ' IP mode 0 is the Ethernet 1 bridge; otherwise the remote access mode is shown
                    If .Eth2IPMode = 0 Then
                        ComboBoxEth2Mode.SelectedValue = ClsDiallerFeatures.ETH2_REMOTE_ACCESS_ETH1_BRIDGE
                    Else
                        ' Example: IP mode 1 with remote access equal to the cellular bridge code
                        ' selects Cellular Bridge. With IP mode 0, the remote access value is
                        ' ignored.
                        ComboBoxEth2Mode.SelectedValue = .Ethernet2RemoteAccess
                    End If
                    TextBoxEth2IP.Text = .UnitEth2IP
                    ' The Ethernet 2 address can be typed only in IP mode 0.
                    TextBoxEth2IP.Enabled = (.Eth2IPMode = 0)
                    TextBoxEth2ClientIP.Text = .Eth2ClientIP
                    ' The DHCP/manual choice and the cellular address appear only with routed
                    ' mode. Their values are still set on every unit with Ethernet 2.
                    RadioButtonEth2DHCP.Visible = Features.HasEthernet2CellularRoutedMode
                    RadioButtonEth2Manual.Visible = Features.HasEthernet2CellularRoutedMode
                    RadioButtonEth2DHCP.Checked = .Eth2Dhcp
                    RadioButtonEth2Manual.Checked = Not .Eth2Dhcp
                    LabelEth2CellularIP.Visible = Features.HasEthernet2CellularRoutedMode
                    TextBoxEth2CellularIP.Visible = Features.HasEthernet2CellularRoutedMode
                End If

                ' Cellular
                GroupBoxGPRSInformation.Visible = Features.GPRS
                ' Both cellular groups follow the GPRS feature, and their fields are filled even
                ' when hidden.
                GroupBoxCellularGeneral.Visible = Features.GPRS
                TextBoxGPRSUser.Text = .GPRSUser
                TextBoxGPRSPassword.Text = .GPRSPassword
                TextBoxGPRSAPN.Text = .GPRSAPN
                TextBoxSimPin.Text = .SimPin
                RadioButtonEsim.Visible = Features.HasEsim
                LabeleSimICC.Visible = Features.HasEsim
                TextBoxEsimICC.Visible = Features.HasEsim
                LabelPlasticSimICC.Visible = Features.ReportsPlasticSimIcc
                TextBoxPlaticSimICC.Visible = Features.ReportsPlasticSimIcc
                LabelCellularMode.Visible = Features.HasCellularMode
                ComboBoxCellularMode.Visible = Features.HasCellularMode
                ' With a cellular mode list, roaming is chosen through the 255 entry rather than
                ' this check box. The check box is hidden then but still receives the stored
                ' value.
                CheckBoxRoaming.Visible = Not Features.HasCellularMode
                CheckBoxRoaming.Checked = .GPRSRoaming
                If Features.HasCellularMode Then
                    ' Like the Ethernet 2 list, this list is built once and reused on later
                    ' displays.
                    If ComboBoxCellularMode.Items.Count = 0 Then
                        ' 255 stands for roaming with technology 0, as ValidateConnectionData reads it
                        Dim cellularModes As New Dictionary(Of Integer, String)
                        cellularModes.Add(0, "Auto")
                        cellularModes.Add(255, "Auto (Enhanced Roaming)")
                        ' Auto-only units get just 0 and 255. Other units add 2G and 3G, plus 4G
                        ' when Has3Gand4G is set, the same feature that picks %g206 over %g163
                        ' when reading.
                        If Not Features.CellularModeAutoOnly Then
                            cellularModes.Add(1, "2G Only")
                            cellularModes.Add(2, "3G Only")
                            If Features.Has3Gand4G Then
                                cellularModes.Add(3, "4G Only")
                            End If
                        End If
                        ComboBoxCellularMode.DataSource = New BindingSource(cellularModes, Nothing)
                    End If
                    ' Example: roaming True selects 255 whatever the technology. Roaming False
                    ' selects 3G Only with technology 2, and Auto with technology 0.
                    If .GPRSRoaming Then
                        ComboBoxCellularMode.SelectedValue = 255
                    Else
                        ComboBoxCellularMode.SelectedValue = .GPRSTechnologyRequired
                    End If
                End If

                ' WiFi
                GroupBoxWifiInformation.Visible = Features.WiFi
                ' The WiFi addresses are filled in either mode. While DHCP is selected,
                ' DisplayConnectionStatus overwrites them on each poll.
                RadioButtonWifiDHCP.Checked = .WiFiDHCP
                RadioButtonWiFiManual.Checked = Not .WiFiDHCP
                TextBoxWiFiIp.Text = .WiFiUnitIP
                TextBoxWiFiSubnet.Text = .WiFiSubnetMask
                TextBoxWiFiGateway.Text = .WiFiGatewayIP
                TextBoxWifiSSID.Text = .WifiSSID
                ' This is the fixed mask set by RefreshConnectionData, not a value read from the
                ' unit.
                TextBoxWiFiKey.Text = .WifiKey

                ' Incoming
                TextBoxIncomingIPUdlPort.Text = .IncomingUDLPort
                TextBoxIncomingIP_IP_1.Text = .IncomingTCP_1
                TextBoxIncomingIP_IP_2.Text = .IncomingTCP_2
                TextBoxIncomingIP_IP_3.Text = .IncomingTCP_3
                ' The incoming boxes stay visible on every unit. The features only enable or
                ' disable them, and disabled boxes still show the stored text.
                TextBoxIncomingIP_IP_1.Enabled = Features.SupportsIncomingIpAddresses
                TextBoxIncomingIP_IP_2.Enabled = Features.SupportsIncomingIpAddresses
                TextBoxIncomingIP_IP_3.Enabled = Features.SupportsIncomingIpAddresses
                TextBoxIncomingIP_Subnet_1.Text = .IncomingSubNet_1
                TextBoxIncomingIP_Subnet_2.Text = .IncomingSubNet_2
                TextBoxIncomingIP_Subnet_3.Text = .IncomingSubNet_3
                TextBoxIncomingIP_Subnet_1.Enabled = Features.SupportsIncomingTCPSubnet
                TextBoxIncomingIP_Subnet_2.Enabled = Features.SupportsIncomingTCPSubnet
                TextBoxIncomingIP_Subnet_3.Enabled = Features.SupportsIncomingTCPSubnet
            End With

            ' Brings the paths and the enabled controls in line with the choices just shown
            ConnectionFormChanged(Me, EventArgs.Empty)
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        Finally
            ' FormLoad is cleared in Finally so an exception while filling cannot leave the change
            ' handler suppressed. If it stayed True, later edits would no longer mark the tab
            ' changed.
            FormLoad = False
        End Try
    End Sub

    ''' <summary>
    ''' Shows the status read by RefreshConnectionStatus. Runs after every status poll.
    ''' </summary>
    Private Sub DisplayConnectionStatus()
        Try
            With MyDeviceInfo
                ' Each interface's image and label are hidden when the unit lacks that interface.
                ' WiFi passes 1 or 0, so its image is green or red, never grey.
                DisplayStatusImage(ImageDialStat, LabelDialPort, Features.HasDialPort, .DialStat)
                DisplayStatusImage(ImageEthStat, LabelEthernet, Features.Ethernet, .EthStat)
                DisplayStatusImage(ImagePSTNStat, LabelPSTN, Features.PSTN, .PSTNStat)
                DisplayStatusImage(ImageGPRSStat, LabelGPRS, Features.GPRS, .GPRSStat)
                DisplayStatusImage(ImageWiFiStat, LabelWiFi, Features.WiFi, If(.WifiConnected, 1, 0))
                ' Visibility here comes from the value itself. PollStat -1 hides the polling image
                ' and label, so the grey state never shows for polling.
                DisplayStatusImage(ImagePollStat, LabelPolling, .PollStat <> -1, .PollStat)
                Label22.Visible = ImagePollStat.Visible
                ' Any value other than 1, including 0 and -1, reads as Not Polling.
                LabelPolling.Text = If(.PollStat = 1, "Polling", "Not Polling")

                ' Cellular
                If .GPRSStat = 1 Then
                    LabelGSMRegistration.Text = "(Registered)"
                Else
                    LabelGSMRegistration.Text = "(Unregistered)"
                End If
                ' When unregistered, the bar is disabled but still takes the GSMCSQ value.
                nProgressBarGPRSSignal.Enabled = (.GPRSStat = 1)
                nProgressBarGPRSSignal.Value = .GSMCSQ
                TextBoxCellularIP.Text = .CellularIp
                TextBoxPlaticSimICC.Text = .PlasticSimICC
                TextBoxEsimICC.Text = .ESimICC
                ' The SIM radio buttons are set only on eSIM units; on others they are left as
                ' they are.
                If Features.HasEsim Then
                    RadioButtonEsim.Checked = (.CurrentSim = ClsDiallerFeatures.CURRENT_SIM_ESIM)
                    RadioButtonPlasticSim.Checked = Not RadioButtonEsim.Checked
                End If
                TextBoxEth2CellularIP.Text = .Ethernet2CellularBridgeIPAddress

                ' WiFi
                NeroBarWifiSignalStrength.Enabled = .WifiConnected
                NeroBarWifiSignalStrength.Value = .WifiSignal

                ' Addresses assigned by DHCP
                If RadioButtonEth1DHCP.Checked Then
                    ' Ethernet 1 takes the form's DHCPIP, DHCPSubnet and DHCPGateway fields, while
                    ' WiFi below takes the MyDeviceInfo WiFi fields. Both follow whichever radio
                    ' button is checked now, so an unsaved switch to DHCP already shows the
                    ' assigned addresses.
                    TextBoxEth1IP.Text = DHCPIP
                    TextBoxEth1Subnet.Text = DHCPSubnet
                    TextBoxEth1Gateway.Text = DHCPGateway
                End If
                If RadioButtonWifiDHCP.Checked Then
                    TextBoxWiFiIp.Text = .WiFiUnitIP
                    TextBoxWiFiSubnet.Text = .WiFiSubnetMask
                    TextBoxWiFiGateway.Text = .WiFiGatewayIP
                End If
            End With
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' The status images have no state art: the state shows as the background colour, green for
    ''' 1, grey for -1 (no answer) and red for any other value.
    ''' </summary>
    Private Sub DisplayStatusImage(ByVal image As PictureBox, ByVal label As Label, ByVal shown As Boolean, ByVal stat As Integer)
        ' One flag hides the image and its label together. The colour is still set when they are
        ' hidden.
        image.Visible = shown
        label.Visible = shown
        ' Example: stat 1 gives green, -1 gives grey, and 0 or 2 both give red.
        If stat = 1 Then
            image.BackColor = Color.Green
        ElseIf stat = -1 Then
            image.BackColor = Color.Gray
        Else
            image.BackColor = Color.Red
        End If
    End Sub

    ''' <summary>
    ''' Marks the tab changed, unless DisplayConnectionInformation is filling it, and enables what
    ''' the choices enable.
    ''' </summary>
    Private Sub ConnectionFormChanged(sender As Object, e As EventArgs) Handles CheckBoxEthernetPath.CheckedChanged, CheckBoxGPRSPath.CheckedChanged, CheckBoxPSTNPath.CheckedChanged, CheckBoxWiFiPath.CheckedChanged, RadioButtonDc09.CheckedChanged, RadioButtonIris.CheckedChanged, RadioButtonEth2DHCP.CheckedChanged, RadioButtonEth2Manual.CheckedChanged, TextBoxEth2IP.TextChanged, TextBoxSimPin.TextChanged, TextBoxWifiSSID.TextChanged
        ' While DisplayConnectionInformation fills the tab, FormLoad is True, so changes made by
        ' code leave tabcommsState alone. A user change on any control in the Handles list sets it
        ' False. Edits to other fields on the tab do not pass through here.
        If Not FormLoad Then
            tabcommsState = False
        End If

        ' The cellular settings are checked and sent only when the cellular path is ticked
        GroupBoxGPRSInformation.Enabled = CheckBoxGPRSPath.Checked
        ' The enabled state is recomputed on every call, including the one made after filling. The
        ' cellular controls therefore track the path tick both at display time and after user
        ' changes.
        TextBoxSimPin.Enabled = CheckBoxGPRSPath.Checked
        ComboBoxCellularMode.Enabled = CheckBoxGPRSPath.Checked
        CheckBoxRoaming.Enabled = CheckBoxGPRSPath.Checked

        ' DC-09 settings are on their own tab
        LabelDc09TxNote.Visible = RadioButtonDc09.Checked

        ' A client address is entered only when the unit is not its DHCP server
        TextBoxEth2ClientIP.Enabled = RadioButtonEth2Manual.Checked
    End Sub

    ''' <summary>
    ''' The refresh button calls RefreshPage directly.
    ''' </summary>
    Private Sub ButtonRefreshCommunications_Click(sender As Object, e As EventArgs) Handles ButtonRefreshCommunications.Click
        RefreshPage()
    End Sub

#End Region

End Class
