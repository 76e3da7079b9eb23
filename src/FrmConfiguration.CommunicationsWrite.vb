Partial Public Class FrmConfiguration
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Writes every setting held in DesiredDeviceInfo to the device as one AT command per setting,
    ''' each ended with CR LF and sent with the same 200 argument. A step that gets no "OK" only
    ''' leaves the progress bar short; it never stops the later writes. Any exception is logged here
    ''' and not passed on, so the caller gets no signal that the write stopped partway.
    ''' </summary>
    Private Sub UpdateConnectionData()
        Try
            Dim myComms As ClsComms = comms
            ' Nothing reaches the device unless the password check passes. On failure the user
            ' sees a message and PasswordFail runs instead.
            If CheckPassword() Then

                'Update device info with latest form
                TabControl.Enabled = False
                ' Every run starts the bar at 0 of 100. Each section adds a fixed step per
                ' acknowledged command. A skipped or unsupported section adds one lump instead,
                ' such as 19 for Ethernet, 25 for cellular or 12 for ISDN, so the bar covers a
                ' similar span whether or not the feature exists.
                ProgressBarCommunications.Maximum = 100
                ProgressBarCommunications.Value = 0
                ProgressBarCommunications.Visible = True

                'ATE0 command
                ReceiveData = myComms.SendCommand("ATE0V1%I1=0%" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                If ReceiveData.Contains("OK") Then
                    ProgressBarCommunications.Increment(6)
                End If

                'Disable speaker
                ReceiveData = myComms.SendCommand("AT%g8=0" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                ' The speaker step advances the bar whether or not the device answered OK.
                ProgressBarCommunications.Increment(1)

                'Account
                ReceiveData = myComms.SendCommand("AT%i13=""" & DesiredDeviceInfo.Account & """" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                If ReceiveData.Contains("OK") Then
                    ProgressBarCommunications.Increment(6)
                End If

                'Iris Arc IP address
                ReceiveData = myComms.SendCommand("AT%i12=""" & DesiredDeviceInfo.ARCIP & """" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                If ReceiveData.Contains("OK") Then
                    ProgressBarCommunications.Increment(6)
                End If

                'Alarm transmission protocol (IRIS / DC09)
                If Features.SupportsDc09Transmitter = True Then
                    ReceiveData = myComms.SendCommand("AT%i137=" & DesiredDeviceInfo.AlarmTxProtocol & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarCommunications.Increment(6)
                    End If
                End If

                If (Features.Ethernet = True) Then
                    'MyDeviceInfo still contains what the controller firmware said it should be. So use it to determine if it has this setting
                    If MyDeviceInfo.EthStat >= 0 Then
                        ' The Ethernet 1 writes depend on EthStat from MyDeviceInfo, which holds
                        ' what the device reported, not on the desired settings. If the device
                        ' reported a negative value, nothing is sent for Ethernet 1 and no
                        ' progress is added for it. DHCP is selected by setting %I4, %I8 and %I9
                        ' to empty in a single command line. Its one OK is worth 19, close to the
                        ' 18 that the three static writes give.
                        If DesiredDeviceInfo.EthernetDHCP Then
                            'ETHERNET DHCP
                            ReceiveData = myComms.SendCommand("AT%I4=%I8=%I9=" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                            If ReceiveData.Contains("OK") Then
                                ProgressBarCommunications.Increment(19)
                            End If
                        Else
                            'Else not using ethernet DHCP

                            '%I4 is the COMMsE IP Address
                            'IP Address
                            ReceiveData = myComms.SendCommand("AT%I4=""" & DesiredDeviceInfo.UnitIP & """" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                            ' InStr with CompareMethod.Binary is case-sensitive, the same as
                            ' Contains, so either form of the OK test behaves alike.
                            If InStr(ReceiveData, "OK", CompareMethod.Binary) > 0 Then
                                ProgressBarCommunications.Increment(6)
                            End If

                            'Subnet Mask
                            ReceiveData = myComms.SendCommand("AT%I8=""" & DesiredDeviceInfo.SubnetMask & """" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                            If InStr(ReceiveData, "OK", CompareMethod.Binary) > 0 Then
                                ProgressBarCommunications.Increment(6)
                            End If

                            'Gateway IP Address
                            ReceiveData = myComms.SendCommand("AT%I9=""" & DesiredDeviceInfo.GatewayIP & """" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                            If ReceiveData.Contains("OK") Then
                                ProgressBarCommunications.Increment(6)
                            End If
                        End If 'End IF DHCP/static choice

                    End If 'End IF Comms has controller

                    ' We may not have ethernet 2 configured. We should however send the ethernet 2 parameters if we have it.
                    If Features.HasEthernet2 Then
                        'Update the IP address for the ethernet2 port
                        ReceiveData = myComms.SendCommand("AT%I79=""" & DesiredDeviceInfo.UnitEth2IP & """" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                        ' The Ethernet 2 writes depend only on HasEthernet2, not on EthStat. They
                        ' are sent even when Ethernet 1 was skipped.
                        If InStr(ReceiveData, "OK", CompareMethod.Binary) > 0 Then
                            ProgressBarCommunications.Increment(6)
                        End If

                        'Update the ethernet 2 client IP address
                        If Features.HasEthernet2CellularBridgeMode Then
                            ' The client address is sent only to devices with the cellular bridge
                            ' mode.
                            ReceiveData = myComms.SendCommand("AT%I102=""" & DesiredDeviceInfo.Eth2ClientIP & """" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                            If InStr(ReceiveData, "OK", CompareMethod.Binary) > 0 Then
                                ProgressBarCommunications.Increment(6)
                            End If
                        End If

                        'Set the ethernet 2 IP mode
                        ReceiveData = myComms.SendCommand("AT%I80=" & CStr(DesiredDeviceInfo.Eth2IPMode) & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If InStr(ReceiveData, "OK", CompareMethod.Binary) > 0 Then
                            ProgressBarCommunications.Increment(6)
                        End If

                        ' We can check whether or not this unit has a compatible ethernet 2 mode to decide to send the DHCP command
                        If Features.HasEthernet2CellularRoutedMode Then
                            ' Convert.ToInt32 maps True to 1 and False to 0. CInt would give -1
                            ' for True in Visual Basic.
                            ReceiveData = myComms.SendCommand("AT%I116=" & System.Convert.ToInt32(DesiredDeviceInfo.Eth2Dhcp) & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                            If InStr(ReceiveData, "OK", CompareMethod.Binary) > 0 Then
                                ProgressBarCommunications.Increment(6)
                            End If
                        End If

                        'Update the ethernet 2 emulation mode
                        'BB06-B comms unit, there will be a choice. If the BB06-B is configured to use ethernet 2 as a dedicated configuration menu port, then
                        'this command is irrelevant.
                        ReceiveData = myComms.SendCommand("AT%A15=" & CStr(DesiredDeviceInfo.Ethernet2EmulationMode) & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If InStr(ReceiveData, "OK", CompareMethod.Binary) > 0 Then
                            ProgressBarCommunications.Increment(6)
                        End If

                        'Update the ethernet 2 remote access mode (ETHERNET 1 bridge or CELLULAR bridge)
                        ReceiveData = myComms.SendCommand("AT%I76=" & CStr(DesiredDeviceInfo.Ethernet2RemoteAccess) & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If InStr(ReceiveData, "OK", CompareMethod.Binary) > 0 Then
                            ProgressBarCommunications.Increment(6)
                        End If

                    Else 'Else does not have a E2 socket
                        ' Without Ethernet 2 the bar gets the same lump as a device without
                        ' Ethernet.
                        ProgressBarCommunications.Increment(19)
                    End If 'END IF has E2 socket
                Else 'Else does not support ethernet
                    ProgressBarCommunications.Increment(19)
                End If 'END IF SUPPORTS ETHERNET


                If Features.GPRS Then
                    If CheckBoxGPRSPath.Checked Then
                        'MyDeviceInfo still contains what the controller firmware said it should be. So use it to determine if it has this setting
                        If MyDeviceInfo.GPRSStat >= 0 Then
                            ' User, password, APN and SIM PIN are sent only when the plastic SIM
                            ' option is chosen. Roaming and technology below are sent either way.
                            If RadioButtonPlasticSim.Checked Then
                                'GPRS USER
                                ReceiveData = myComms.SendCommand("AT%i2=""" & DesiredDeviceInfo.GPRSUser & """" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                                If ReceiveData.Contains("OK") Then
                                    ProgressBarCommunications.Increment(6)
                                End If

                                'GPRS PASSWORD
                                ReceiveData = myComms.SendCommand("AT%i3=""" & DesiredDeviceInfo.GPRSPassword & """" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                                If ReceiveData.Contains("OK") Then
                                    ProgressBarCommunications.Increment(6)
                                End If

                                'GPRS APN
                                ReceiveData = myComms.SendCommand("AT%g10=""" & DesiredDeviceInfo.GPRSAPN & """" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                                If ReceiveData.Contains("OK") Then
                                    ProgressBarCommunications.Increment(6)
                                End If

                                'Update the SIM Pin
                                ReceiveData = myComms.SendCommand("AT%G90=""" & DesiredDeviceInfo.SimPin & """" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                                If ReceiveData.Contains("OK") Then
                                    ProgressBarCommunications.Increment(6)
                                End If
                            End If

                            'Update roaming preference
                            If DesiredDeviceInfo.GPRSRoaming Then
                                ReceiveData = myComms.SendCommand("AT%g100=1" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                            Else
                                ReceiveData = myComms.SendCommand("AT%g100=0" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                            End If
                            If ReceiveData.Contains("OK") Then
                                ProgressBarCommunications.Increment(6)
                            End If

                            'Update cellular technology preference
                            If Features.Has3Gand4G = False Then
                                ' The same GPRSTechnologyRequired value goes to %g163 or to %g206,
                                ' depending on Has3Gand4G.
                                ReceiveData = myComms.SendCommand("AT%g163=" & DesiredDeviceInfo.GPRSTechnologyRequired & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                            Else
                                ReceiveData = myComms.SendCommand("AT%g206=" & DesiredDeviceInfo.GPRSTechnologyRequired & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                            End If
                            If ReceiveData.Contains("OK") Then
                                ProgressBarCommunications.Increment(6)
                            End If

                        Else 'Else comms has no controller
                            ' Every path that skips the cellular writes adds 25.
                            ProgressBarCommunications.Increment(25)
                        End If 'End IF Comms has controller

                    Else 'IF GPRS enabled
                        ProgressBarCommunications.Increment(25)
                    End If 'END IF GPRS Enabled
                Else 'Else Does not Support GPRS
                    ProgressBarCommunications.Increment(25)
                End If 'END if Supports GPRS

                'WiFi settings
                If Features.WiFi Then
                    'Determine whether or not the wifi is set to DHCP or not
                    If DesiredDeviceInfo.WiFiDHCP Then
                        ' DHCP is one command worth 12. Static mode is four commands worth 3 each.
                        ReceiveData = myComms.SendCommand("AT%W7=1" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            ProgressBarCommunications.Increment(12)
                        End If
                    Else
                        ' Set the wifi to not being DHCP
                        ReceiveData = myComms.SendCommand("AT%W7=0" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            ProgressBarCommunications.Increment(3)
                        End If

                        ' IP Address
                        ReceiveData = myComms.SendCommand("AT%W8=""" & DesiredDeviceInfo.WiFiUnitIP & """" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                        If InStr(ReceiveData, "OK", CompareMethod.Binary) > 0 Then
                            ProgressBarCommunications.Increment(3)
                        End If

                        ' Subnet Mask
                        ReceiveData = myComms.SendCommand("AT%W9=""" & DesiredDeviceInfo.WiFiSubnetMask & """" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                        If InStr(ReceiveData, "OK", CompareMethod.Binary) > 0 Then
                            ProgressBarCommunications.Increment(3)
                        End If

                        ' Gateway IP Address
                        ReceiveData = myComms.SendCommand("AT%W10=""" & DesiredDeviceInfo.WiFiGatewayIP & """" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            ProgressBarCommunications.Increment(3)
                        End If
                    End If

                    ' SSID
                    ReceiveData = myComms.SendCommand("AT%W0=""" & DesiredDeviceInfo.WifiSSID & """" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarCommunications.Increment(3)
                    End If

                    'WIFI SHARED KEY
                    ' The shared key is written but never read. If it is set to ********, then we do not change that value
                    If Not DesiredDeviceInfo.WifiKey = "********" Then
                        ReceiveData = myComms.SendCommand("AT%W1=""" & DesiredDeviceInfo.WifiKey & """" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            ProgressBarCommunications.Increment(3)
                        End If
                    End If

                Else 'ELSE No WiFi
                    ProgressBarCommunications.Increment(19)
                End If

                'ISDN Communications
                If Features.ISDN Then
                    'MyDeviceInfo still contains what the controller firmware said it should be. So use it to determine if it has this setting
                    If MyDeviceInfo.ISDNStat >= 0 Then
                        'MSN Telephone Number
                        ReceiveData = myComms.SendCommand("AT*90*" & DesiredDeviceInfo.ISDNMSNNumber & "#" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            ProgressBarCommunications.Increment(6)
                        End If
                    Else
                        ' An ISDN device that reported a negative ISDNStat gets the same lump as a
                        ' device without ISDN.
                        ProgressBarCommunications.Increment(12)
                    End If

                Else 'ELSE Does not support ISDN
                    ProgressBarCommunications.Increment(12)

                End If 'END IF supports ISDN

                'Both ISDN and GPRS require the incoming UDL Port
                ReceiveData = myComms.SendCommand("AT%I59=" & CStr(DesiredDeviceInfo.IncomingUDLPort) & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                ' The UDL port is written to every device, with no feature check.
                If InStr(ReceiveData, "OK", CompareMethod.Binary) > 0 Then
                    ProgressBarCommunications.Increment(6)
                End If


                'Update incoming IP addresses
                If Features.SupportsIncomingIpAddresses Then
                    ' Incoming TCP 1
                    ReceiveData = myComms.SendCommand("AT%i36=""" & DesiredDeviceInfo.IncomingTCP_1 & """" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarCommunications.Increment(6)
                    End If

                    ' Incoming TCP 2
                    ReceiveData = myComms.SendCommand("AT%i37=""" & DesiredDeviceInfo.IncomingTCP_2 & """" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarCommunications.Increment(6)
                    End If

                    ' Incoming TCP 3
                    ReceiveData = myComms.SendCommand("AT%i38=""" & DesiredDeviceInfo.IncomingTCP_3 & """" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarCommunications.Increment(6)
                    End If
                End If


                'The acceptable subnet of incoming addresses
                'Update incoming TCP subnet
                If Features.SupportsIncomingTCPSubnet Then
                    ReceiveData = myComms.SendCommand("AT%i134=""" & DesiredDeviceInfo.IncomingSubNet_1 & """" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarCommunications.Increment(6)
                    End If

                    ReceiveData = myComms.SendCommand("AT%i135=""" & DesiredDeviceInfo.IncomingSubNet_2 & """" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarCommunications.Increment(6)
                    End If

                    ReceiveData = myComms.SendCommand("AT%i136=""" & DesiredDeviceInfo.IncomingSubNet_3 & """" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarCommunications.Increment(6)
                    End If
                End If

                'COMMS Paths
                If Features.DisplayNetworkInterfaces Then
                    ' ValidateConnectionData builds Paths as a sum: Ethernet 1, GPRS 10, PSTN 4,
                    ' WiFi 16. For example, Ethernet plus WiFi gives 17, which is sent as
                    ' AT%I25=17.
                    ReceiveData = myComms.SendCommand("AT%I25=" & CStr(DesiredDeviceInfo.Paths) & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarCommunications.Increment(6)
                    End If
                End If

                ProgressBarCommunications.Maximum = 100
                ProgressBarCommunications.Visible = False
                TabControl.Enabled = True

            Else 'ELSE BAD PASSWORD
                MsgBox("Password Incorrect")
                ' Invoke runs PasswordFail on the thread that owns TabControl.
                TabControl.Invoke(New DelegatePasswordFail(AddressOf PasswordFail))
            End If 'END IF check password

            ' This clears only the local reference. The comms field it was copied from is
            ' unchanged.
            myComms = Nothing
        Catch ex As Exception
            log.ErrorLogging(ex, "")
            ProgressBarCommunications.Visible = False
            TabControl.Enabled = True
            MsgBox("Writing to the device did not complete.")
        End Try

    End Sub

    ''' <summary>
    ''' Copies the form into DesiredDeviceInfo and returns False at the first invalid field. Fields
    ''' handled before that point are already overwritten. Most failures replace the offending
    ''' textbox text with a message, so the user's entry is lost and must be typed again.
    ''' </summary>
    Private Function ValidateConnectionData() As Boolean
        Dim validation As New ClsValidation()
        Try
            With DesiredDeviceInfo
                'AlarmTxProtocol 
                If RadioButtonIris.Checked Then
                    ' If neither radio button is checked, AlarmTxProtocol keeps its previous
                    ' value, and the DC09 account check below depends on that value.
                    .AlarmTxProtocol = ClsDiallerFeatures.ALARM_TRANSMISSION_PROTOCOL_IRIS
                ElseIf RadioButtonDc09.Checked Then
                    .AlarmTxProtocol = ClsDiallerFeatures.ALARM_TRANSMISSION_PROTOCOL_DC09
                End If

                'Account
                .Account = validation.RemoveBadData(RTrim(TextBoxAccountName.Text), True)
                ' Only DC09 restricts the account: it must be hex and at least 3 characters long.
                ' The length counts the text after RemoveBadData and RTrim.
                If .AlarmTxProtocol = ClsDiallerFeatures.ALARM_TRANSMISSION_PROTOCOL_DC09 Then
                    If IsHex(.Account) = False Then
                        TextBoxAccountName.Text = ("Invalid - not hex")
                        Return False
                    End If
                    If .Account.Length < 3 Then
                        TextBoxAccountName.Text = ("Invalid - length < 3")
                        Return False
                    End If
                End If

                'IrisArc IP address
                .ARCIP = RTrim(TextBoxIrisArcIP.Text)
                ' Only the Boolean result of the validation call is used. On failure the field is
                ' set to twelve zeros before returning, so the rejected text does not stay in
                ' DesiredDeviceInfo.
                If validation.ValidateIPConverttoNonDotted(.ARCIP) = False Then
                    .ARCIP = "000000000000"
                    TextBoxIrisArcIP.Text = ("Invalid IP")
                    Return False
                End If

                If Features.Ethernet Then
                    'IP Address
                    ' First determine if the user has selected DHCP (automatic ip address) or STATIC (manually type in IP address, etc)
                    .EthernetDHCP = RadioButtonEth1DHCP.Checked
                    ' Static addresses are read only when DHCP is not selected. Under DHCP they
                    ' keep earlier values, which the write step does not send.
                    If Not .EthernetDHCP Then
                        'Unit IP address
                        .UnitIP = RTrim(TextBoxEth1IP.Text)
                        If validation.ValidateIPConverttoNonDotted(.UnitIP) = False Then
                            .UnitIP = "000000000000"
                            TextBoxEth1IP.Text = ("Invalid IP")
                            Return False
                        End If

                        'Subnet Mask
                        .SubnetMask = RTrim(TextBoxEth1Subnet.Text)
                        If validation.ValidateIPConverttoNonDotted(.SubnetMask) = False Then
                            .SubnetMask = "000000000000"
                            TextBoxEth1Subnet.Text = ("Invalid IP")
                            Return False
                        End If

                        'GatewayIP
                        .GatewayIP = RTrim(TextBoxEth1Gateway.Text)
                        If validation.ValidateIPConverttoNonDotted(.GatewayIP) = False Then
                            .GatewayIP = "000000000000"
                            TextBoxEth1Gateway.Text = ("Invalid IP")
                            Return False
                        End If
                    End If

                    ' Ethernet 2 configuration parameters
                    If Features.HasEthernet2 Then
                        ' An address that the form does not give goes back as read, undotted.
                        validation.ValidateIPConverttoNonDotted(.UnitEth2IP)
                        validation.ValidateIPConverttoNonDotted(.Eth2ClientIP)
                        ' Without bridge-mode support none of the Ethernet 2 fields are refreshed
                        ' here. The write step still sends %I79, %I80, %A15 and %I76 whenever
                        ' HasEthernet2 is set.
                        If Features.HasEthernet2CellularBridgeMode Then
                            ' Ethernet 2 static ethernet address
                            If TextBoxEth2IP.Enabled Then
                                'Unit IP address
                                .UnitEth2IP = RTrim(TextBoxEth2IP.Text)
                                ' A disabled textbox is not read, and the stored address keeps its
                                ' previous value.
                                If validation.ValidateIPConverttoNonDotted(.UnitEth2IP) = False Then
                                    .UnitEth2IP = "000000000000"
                                    TextBoxEth2IP.Text = ("Invalid IP")
                                    Return False
                                End If
                            End If

                            ' Ethernet2 - cellular bridge client IP address
                            If TextBoxEth2ClientIP.Enabled Then
                                ' Unit IP address
                                .Eth2ClientIP = RTrim(TextBoxEth2ClientIP.Text)
                                If validation.ValidateIPConverttoNonDotted(.Eth2ClientIP) = False Then
                                    .Eth2ClientIP = "000000000000"
                                    TextBoxEth2ClientIP.Text = ("Invalid IP")
                                    Return False
                                End If
                            End If

                            ' Ethernet2 - IP Mode choice
                            If ComboBoxEth2Mode.SelectedValue = 0 Then
                                ' IP Address enabled
                                .Eth2IPMode = 0
                                ' IP mode 0 always pairs with Ethernet 1 bridge remote access.
                                .Ethernet2RemoteAccess = ClsDiallerFeatures.ETH2_REMOTE_ACCESS_ETH1_BRIDGE
                            Else
                                .Eth2IPMode = 2
                                ' With routed mode, the combo value is stored as the remote access
                                ' mode. Without it, choosing the cellular bridge clears both
                                ' Ethernet 2 addresses and sets the cellular bridge.
                                ' Any other choice also forces the cellular bridge.
                                If Features.HasEthernet2CellularRoutedMode Then
                                    ' Enabled on the general form
                                    .Ethernet2RemoteAccess = ComboBoxEth2Mode.SelectedValue
                                ElseIf ComboBoxEth2Mode.SelectedValue = ClsDiallerFeatures.ETH2_REMOTE_ACCESS_CELLULAR_BRIDGE Then
                                    ' Cellular device with only basic routed mode available
                                    .Eth2ClientIP = ""
                                    .UnitEth2IP = ""
                                    .Ethernet2RemoteAccess = ClsDiallerFeatures.ETH2_REMOTE_ACCESS_CELLULAR_BRIDGE
                                Else
                                    ' Cellular device with a routed mode available
                                    .Ethernet2RemoteAccess = ClsDiallerFeatures.ETH2_REMOTE_ACCESS_CELLULAR_BRIDGE
                                End If
                            End If

                            ' Determine whether or not to use DHCP
                            If RadioButtonEth2DHCP.Checked Then
                                ' Eth2Dhcp reaches the device only when
                                ' HasEthernet2CellularRoutedMode is set.
                                .Eth2Dhcp = True
                            Else
                                .Eth2Dhcp = False
                            End If
                        End If
                    End If
                End If

                If Features.WiFi Then
                    ' Determine whether or not using DHCP for the wifi
                    .WiFiDHCP = RadioButtonWifiDHCP.Checked
                    ' As for Ethernet 1, the static WiFi fields are checked and stored only when
                    ' DHCP is off.
                    If Not .WiFiDHCP Then
                        'Wifi Unit IP address
                        .WiFiUnitIP = RTrim(TextBoxWiFiIp.Text)
                        If validation.ValidateIPConverttoNonDotted(.WiFiUnitIP) = False Then
                            .WiFiUnitIP = "000000000000"
                            TextBoxWiFiIp.Text = ("Invalid IP")
                            Return False
                        End If

                        'Wifi Subnet Mask
                        .WiFiSubnetMask = RTrim(TextBoxWiFiSubnet.Text)
                        If validation.ValidateIPConverttoNonDotted(.WiFiSubnetMask) = False Then
                            .WiFiSubnetMask = "000000000000"
                            TextBoxWiFiSubnet.Text = ("Invalid IP")
                            Return False
                        End If

                        'Wifi GatewayIP
                        .WiFiGatewayIP = RTrim(TextBoxWiFiGateway.Text)
                        If validation.ValidateIPConverttoNonDotted(.WiFiGatewayIP) = False Then
                            .WiFiGatewayIP = "000000000000"
                            TextBoxWiFiGateway.Text = ("Invalid IP")
                            Return False
                        End If

                    End If

                    ' SSID
                    .WifiSSID = RTrim(TextBoxWifiSSID.Text)
                    If .WifiSSID.Contains("""") Then
                        TextBoxWifiSSID.Text = ("Invalid SSID")
                        Return False
                    End If

                    ' Shared key
                    .WifiKey = RTrim(TextBoxWiFiKey.Text)
                    If .WifiKey.Contains("""") Then
                        TextBoxWiFiKey.Text = ("Invalid key")
                        Return False
                    End If

                End If

                'Any GPRS configuration variables
                If Features.GPRS Then
                    ' The cellular fields are refreshed only when the GPRS path is ticked, the
                    ' same condition the write step uses.
                    If CheckBoxGPRSPath.Checked Then
                        'To prevent rejection by the modem, remove any bad data from the gprs username, password and APN.
                        'GPRS Username
                        .GPRSUser = validation.RemoveBadData(RTrim(TextBoxGPRSUser.Text), True)

                        'GPRS Password
                        .GPRSPassword = validation.RemoveBadData(RTrim(TextBoxGPRSPassword.Text), True)

                        'GPRS APN
                        .GPRSAPN = validation.RemoveBadData(RTrim(TextBoxGPRSAPN.Text), True)

                        ' GPRS Roaming and technology preference
                        If Not Features.HasCellularMode Then
                            ' Without a cellular mode selector only roaming is taken from the
                            ' form. GPRSTechnologyRequired keeps its previous value, and it is
                            ' still sent.
                            .GPRSRoaming = CheckBoxRoaming.Checked
                        ElseIf ComboBoxCellularMode.SelectedValue = 255 Then
                            ' Selection 255 maps to roaming on with technology 0. Any other
                            ' selection turns roaming off and sends the selection itself as the
                            ' technology.
                            .GPRSRoaming = True
                            .GPRSTechnologyRequired = 0
                        Else
                            .GPRSRoaming = False
                            .GPRSTechnologyRequired = ComboBoxCellularMode.SelectedValue
                        End If

                        'SIM Pin
                        If validation.ValidateSimPin(RTrim(TextBoxSimPin.Text)) Then
                            ' The PIN is stored only after it passes ValidateSimPin.
                            .SimPin = RTrim(TextBoxSimPin.Text)
                        Else
                            TextBoxSimPin.Text = ("Invalid SIM Pin")
                            Return False
                        End If
                    End If
                End If

                'Any ISDN config variables
                If Features.ISDN Then
                    'MSN Telephone Number
                    If validation.ValidatePhoneNumber(RTrim(TextBoxISDNMSNTelephone.Text)) Then
                        .ISDNMSNNumber = RTrim(TextBoxISDNMSNTelephone.Text)
                    Else
                        ' A rejected MSN number returns False without any message from this
                        ' method.
                        Return False
                    End If
                End If

                ' Now validate the incoming IP address UDL port and TCP IP address data
                'Validate incoming UDL port
                Dim udlPort As Integer = TextBoxIncomingIPUdlPort.Text
                ' Assigning Text to an Integer converts it implicitly. Non-numeric text throws and
                ' ends in the Catch, which returns False. A port outside 1 to 65535 shows a
                ' message and stops validation, and IncomingUDLPort keeps its previous value.
                If (udlPort >= 1 AndAlso udlPort <= 65535) Then
                    ' Valid number
                    .IncomingUDLPort = udlPort
                Else
                    MsgBox("Invalid data detected. Port must be between 1 and 65535.")
                    Return False
                End If

                ' Update incoming IP addresses
                If Features.SupportsIncomingIpAddresses Then
                    ' Incoming TCP 1
                    .IncomingTCP_1 = RTrim(TextBoxIncomingIP_IP_1.Text)
                    ' The three incoming addresses are checked in order, and the first failure
                    ' stops the check.
                    If validation.ValidateIPConverttoNonDotted(.IncomingTCP_1) = False Then
                        .IncomingTCP_1 = "000000000000"
                        TextBoxIncomingIP_IP_1.Text = ("Invalid IP")
                        Return False
                    End If

                    ' Incoming TCP 2
                    .IncomingTCP_2 = RTrim(TextBoxIncomingIP_IP_2.Text)
                    If validation.ValidateIPConverttoNonDotted(.IncomingTCP_2) = False Then
                        .IncomingTCP_2 = "000000000000"
                        TextBoxIncomingIP_IP_2.Text = ("Invalid IP")
                        Return False
                    End If
                    ' Incoming TCP 3
                    .IncomingTCP_3 = RTrim(TextBoxIncomingIP_IP_3.Text)
                    If validation.ValidateIPConverttoNonDotted(.IncomingTCP_3) = False Then
                        .IncomingTCP_3 = "000000000000"
                        TextBoxIncomingIP_IP_3.Text = ("Invalid IP")
                        Return False
                    End If
                End If

                ' The acceptable subnet of incoming addresses 
                If Features.SupportsIncomingTCPSubnet Then
                    ' Incoming TCP 1 subnet
                    .IncomingSubNet_1 = RTrim(TextBoxIncomingIP_Subnet_1.Text)
                    ' Each incoming subnet goes through the same check as the addresses above.
                    If validation.ValidateIPConverttoNonDotted(.IncomingSubNet_1) = False Then
                        .IncomingSubNet_1 = "000000000000"
                        TextBoxIncomingIP_Subnet_1.Text = ("Invalid IP")
                        Return False
                    End If

                    ' Incoming TCP 2 subnet
                    .IncomingSubNet_2 = RTrim(TextBoxIncomingIP_Subnet_2.Text)
                    If validation.ValidateIPConverttoNonDotted(.IncomingSubNet_2) = False Then
                        .IncomingSubNet_2 = "000000000000"
                        TextBoxIncomingIP_Subnet_2.Text = ("Invalid IP")
                        Return False
                    End If

                    ' Incoming TCP 3 subnet
                    .IncomingSubNet_3 = RTrim(TextBoxIncomingIP_Subnet_3.Text)
                    If validation.ValidateIPConverttoNonDotted(.IncomingSubNet_3) = False Then
                        .IncomingSubNet_3 = "000000000000"
                        TextBoxIncomingIP_Subnet_3.Text = ("Invalid IP")
                        Return False
                    End If
                End If

                'COMMS Paths
                .EnableEth = CheckBoxEthernetPath.Checked
                .EnableGPRS = CheckBoxGPRSPath.Checked
                .EnablePSTN = CheckBoxPSTNPath.Checked
                .EnableWifi = CheckBoxWiFiPath.Checked
                .Paths = 0
                'check if ethernet path enabled and add value if necessary
                If .EnableEth Then .Paths += 1
                'check if GPRS path enabled and add value if necessary
                If .EnableGPRS Then .Paths += 10
                'check if PSTN path enabled and add value if necessary
                If .EnablePSTN Then .Paths += 4
                'check if WiFi path enabled and add value if necessary
                If .EnableWifi Then .Paths += 16

            End With
            ' True here means every field checked above passed.
            Return True
        Catch ex As Exception
            log.ErrorLogging(ex, "")
            ' Conversion errors, such as a non-numeric port, are logged and reported as a failed
            ' validation.
            Return False
        End Try
    End Function
End Class
