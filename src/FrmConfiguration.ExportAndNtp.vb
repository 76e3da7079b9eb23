Imports System.IO

Partial Public Class FrmConfiguration
    Inherits Form

#Region "Export"
    ''' <summary>
    ''' Writes MyDeviceInfo to the file chosen in SaveFileDialog, a "Label: value" line per setting,
    ''' with the labels ImportLoad reads, so that the file imports back to the same settings. The
    ''' Wi-Fi lines come before the Ethernet lines because ImportLoad matches labels with Contains.
    ''' </summary>
    Private Sub ExportSave()
        Dim lines As New List(Of String)
        ' Every value follows its label after one space, with colons and equals signs removed,
        ' because the import splits on colons and takes only the second field; a value of 10:30 is
        ' written as 1030. Convert.ToString gives an empty string for Nothing, and True or False
        ' for Booleans. The single space also satisfies import labels that end in a space, such as
        ' "Roaming Enabled: ".
        Dim W = Sub(label As String, value As Object) lines.Add(label & " " & Convert.ToString(value).Replace(":", "").Replace("=", ""))
        ' The import matches the whole text, such as "Ethernet Path: Enabled", so these two words
        ' must not change.
        Dim OnOff = Function(enabled As Boolean) If(enabled, "Enabled", "Disabled")
        ' Packs the first number_of_pins flags into one number, bit i for index i: flags True,
        ' False, True give 1 + 4 = 5. The import unpacks it bit by bit. 2 ^ i is a Double in VB,
        ' hence CInt.
        Dim Mask = Function(bits As Boolean()) Enumerable.Range(0, Features.number_of_pins).Sum(Function(i) If(bits(i), CInt(2 ^ i), 0))
        ' All lines are built in memory and written in one call at the end, so an exception
        ' anywhere in the With block leaves any existing file untouched.
        Try
            With MyDeviceInfo
                W("Unit Model and Build Number:", .DiallerIdentification)
                W("Unit Changeset Number:", .ChangesetNumber)
                W("Unit Account Name / Number:", .Account)
                W("Alarm Recieving Centre IP Address:", .ARCIP)
                W("Alarm Transmission Protocol:", .AlarmTxProtocol)
                W("Service Mode:", .ServiceMode)
                W("Language:", .Language)

                If Features.SupportsDc09Transmitter Then
                    ' The Reciever spelling in these labels and the Receiver spelling in the
                    ' Enabled labels each match the import's label text exactly; because labels
                    ' are matched as substrings, changing one side alone stops that value loading.
                    W("DC-09 Tx Primary IP Reciever Address:", .Dc09TxMainIPReceiverAddress)
                    W("DC-09 Tx Primary IP Reciever TCP Port:", .Dc09TxMainIPReceiverTcpPort)
                    W("DC-09 Tx Primary Cellular Reciever Address:", .Dc09TxMainCellularReceiverAddress)
                    W("DC-09 Tx Primary Cellular Reciever TCP Port:", .Dc09TxMainCellularReceiverTcpPort)
                    W("DC-09 Tx Backup IP Reciever Address:", .Dc09TxBackupIPReceiverAddress)
                    W("DC-09 Tx Backup IP Reciever TCP Port:", .Dc09TxBackupIPReceiverTcpPort)
                    W("DC-09 Tx Backup IP Receiver Enabled:", .Dc09TxBackupIPReceiverEnabled)
                    W("DC-09 Tx Backup Cellular Reciever Address:", .Dc09TxBackupCellularReceiverAddress)
                    W("DC-09 Tx Backup Cellular Reciever TCP Port:", .Dc09TxBackupCellularReceiverTcpPort)
                    W("DC-09 Tx Backup Cellular Receiver Enabled:", .Dc09TxBackupCellularReceiverEnabled)
                    W("DC-09 Tx Encryption Key:", .Dc09TxEncryptionKey)
                    W("DC-09 Tx Encryption:", .Dc09TxEncryption)
                    W("DC-09 Tx Primary Polling Period:", .Dc09TxPrimaryPollingPeriod)
                    W("DC-09 Tx Background Polling Period:", .Dc09TxBackgroundPollingPeriod)
                    W("DC-09 Tx Primary Reporting Delay:", .Dc09TxPrimaryReportingDelay)
                    W("DC-09 Tx Background Reporting Delay:", .Dc09TxBackgroundReportingDelay)
                    W("DC-09 Tx Account Prefix:", .Dc09TxAccountPrefix)
                    W("DC-09 Tx Receiver Number:", .Dc09TxReceiverNumber)
                    W("DC-09 Tx IP Main Channel State Alarm Message:", .Dc09TxIPMainChannelAlarmMessage)
                    W("DC-09 Tx IP Main Channel State Restore Message:", .Dc09TxIPMainChannelRestoreMessage)
                    W("DC-09 Tx Cellular Main Channel State Alarm Message:", .Dc09TxCellularMainChannelAlarmMessage)
                    W("DC-09 Tx Cellular Main Channel State Restore Message:", .Dc09TxCellularMainChannelRestoreMessage)
                    W("DC-09 Tx IP Backup Channel State Alarm Message:", .Dc09TxIPBackupChannelAlarmMessage)
                    W("DC-09 Tx IP Backup Channel State Restore Message:", .Dc09TxIPBackupChannelRestoreMessage)
                    W("DC-09 Tx Cellular Backup Channel State Alarm Message:", .Dc09TxCellularBackupChannelAlarmMessage)
                    W("DC-09 Tx Cellular Backup Channel State Restore Message:", .Dc09TxCellularBackupChannelRestoreMessage)
                    W("DC-09 Tx IP Main Channel State Message Enabled:", .Dc09TxIPMainChannelStateMessageEnabled)
                    W("DC-09 Tx Cellular Main Channel State Message Enabled:", .Dc09TxCellularMainChannelStateMessageEnabled)
                    W("DC-09 Tx IP Backup Channel State Message Enabled:", .Dc09TxIPBackupChannelStateMessageEnabled)
                    W("DC-09 Tx Cellular Backup Channel State Message Enabled:", .Dc09TxCellularBackupChannelStateMessageEnabled)
                End If

                If Features.WiFi Then
                    W("WiFi Path:", OnOff(.EnableWifi))
                    W("WiFi SSID:", .WifiSSID)
                    W("WiFi Trouble Reporting Fault Relay:", .WifiFaultRelay)
                    ' The IP type line must stay ahead of the three address lines: the import
                    ' reads those addresses only while WiFiDHCP is False at that moment, so DHCP
                    ' here makes it skip them.
                    W("WiFi IP type:", If(.WiFiDHCP, "DHCP", "Manual"))
                    W("WiFi Unit IP address:", .WiFiUnitIP)
                    W("WiFi Subnet Mask:", .WiFiSubnetMask)
                    W("WiFi Gateway IP:", .WiFiGatewayIP)
                End If

                If Features.Ethernet Then
                    W("Ethernet Path:", OnOff(.EnableEth))
                    ' Same ordering rule for Ethernet: with DHCP written here, the import ignores
                    ' the Unit IP, Subnet Mask and Gateway lines that follow.
                    W("IP type:", If(.EthernetDHCP, "DHCP", "Manual"))
                    W("Unit IP Address:", .UnitIP)
                    W("Subnet Mask:", .SubnetMask)
                    W("Gateway IP Address:", .GatewayIP)
                    ' True whenever any bit of RELAY_MASK_ETH is set in RelaySettings; on import a
                    ' True line adds the mask to RelaySettings.
                    W("Ethernet Trouble Reporting Via Relay:", CBool(.RelaySettings And Features.RELAY_MASK_ETH))
                    ' The import converts this with Convert.ToInt16, so the property must render
                    ' as an integer.
                    W("Ethernet Trouble Reporting Fault Relay:", .EthFaultRelay)
                End If

                If Features.HasEthernet2 Then
                    W("Ethernet 2 IP Address:", .UnitEth2IP)
                    W("Cellular Bridge Destination:", .Eth2ClientIP)
                    ' This mode, remote access, emulation mode and encryption are read back with
                    ' Convert.ToInt16, and the polling period and port with Convert.ToInt32, so
                    ' all of them must export as integers.
                    W("Ethernet 2 IP Mode:", .Eth2IPMode)
                    W("Ethernet 2 DHCP:", .Eth2Dhcp)
                    W("Ethernet 2 Remote Access:", .Ethernet2RemoteAccess)
                    W("Ethernet 2 Emulation Mode:", .Ethernet2EmulationMode)
                    W("Ethernet 2 DC-09 Encryption Key:", .Ethernet2Dc09EncryptionKey)
                    W("Ethernet 2 DC-09 Encryption:", .Ethernet2Dc09Encryption)
                    W("Ethernet 2 DC-09 Polling Period:", .Ethernet2Dc09PollingPeriod)
                    W("Ethernet 2 DC-09 IP Port:", .Ethernet2Dc09IpPort)
                End If

                If Features.GPRS Then
                    ' Uses the Cellular Data wording; the import accepts either this or the GPRS
                    ' wording for every cellular label.
                    W("Cellular Data Path:", OnOff(.EnableGPRS))
                    W("Cellular Data User Name:", .GPRSUser)
                    W("Cellular Data Password:", .GPRSPassword)
                    W("Access Point Name:", .GPRSAPN)
                    W("Roaming Enabled:", .GPRSRoaming)
                    W("Technology Required:", .GPRSTechnologyRequired)
                    W("Sim Pin:", .SimPin)
                    W("Cellular Data Trouble Reporting Via Relay:", CBool(.RelaySettings And Features.RELAY_MASK_GSM))
                    W("Cellular Data Trouble Reporting Fault Relay:", .UMTSFaultRelay)
                    ' One line per relay, numbered from 1, such as Relay2: Incoming Number = x:
                    ' Activation = y: Deactivation = z. The import splits it on colons into four
                    ' fields and each of the last three on =, so Clean strips both characters from
                    ' the values. It is built by hand because W would strip these separators.
                    For i As Integer = 0 To Features.number_of_Relays - 1
                        lines.Add("Relay" & (i + 1) & ": Incoming Number = " & Clean(.RelayCallNumber(i)) & ": Activation = " & Clean(.RelayActivation(i)) & ": Deactivation = " & Clean(.RelayDeactivation(i)))
                    Next
                    ' Indexes 0 to 3 only, so MessagingLineFailNumber must hold at least four
                    ' entries or the export stops in the Catch.
                    For i As Integer = 0 To 3
                        W("Line Fail Number " & (i + 1) & ":", .MessagingLineFailNumber(i))
                    Next
                    ' The two spaces before the colon are part of the label the import looks for;
                    ' with one space this line would not load.
                    W("Line Fail Message  :", .MessagingLineFail)
                    W("Line Restore Message  :", .MessagingLineRestore)
                    For i As Integer = 0 To 3
                        W("Alarm Call Number " & (i + 1) & ":", .MessagingAlarmCallNumber(i))
                    Next
                    W("Alarm Call Message  :", .MessagingAlarmCall)
                End If

                If Features.ISDN Then
                    W("MSN Telephone Number:", .ISDNMSNNumber)
                    W("ISDN Trouble Reporting Via Relay:", CBool(.RelaySettings And Features.RELAY_MASK_ISDN))
                End If

                If Features.PSTN Then
                    W("PSTN Path:", OnOff(.EnablePSTN))
                    W("PSTN Trouble Reporting Via Relay:", CBool(.RelaySettings And Features.RELAY_MASK_PSTN))
                    W("PSTN Trouble Reporting Fault Relay:", .PSTNFaultRelay)
                    W("PSTN ARC Main Number:", .TelephoneAlarmsMain)
                    W("PSTN ARC Backup Number:", .TelephoneAlarmsBackup)
                    ' Only 1 exports as High. Any other stored value exports as Low and imports
                    ' back as 0, so a stored 2 becomes 0 after a round trip.
                    W("PSTN Audio:", If(.TelephoneAudio = 1, "High", "Low"))
                    ' The mapping is reversed here: 1 exports as Low, which the import stores as
                    ' 1, and any other value exports as High, stored as 0.
                    W("PSTN Tone Detect:", If(.TelephoneToneDetect = 1, "Low", "High"))
                    ' Written only when the device has a PSTN test alarm; the import reads this
                    ' label whenever the PSTN flag is set and the line is present.
                    If Features.HasPSTNTestAlarm Then W("PSTN Test Alarm Period:", .TelephoneTestAlarmPeriod)
                    W("PSTN Polling Main Number:", .TelephonePollingMain)
                    W("PSTN Polling Backup Number:", .TelephonePollingBackup)
                    W("PSTN Polling Period:", .TelephonePollPeriod)
                End If

                ' Written for every device, outside any feature block, and the import likewise
                ' reads it unconditionally.
                W("IncomingUDLPort:", .IncomingUDLPort)
                If Features.SupportsIncomingIpAddresses Then
                    W("IncomingTCP_1:", .IncomingTCP_1)
                    W("IncomingTCP_2:", .IncomingTCP_2)
                    W("IncomingTCP_3:", .IncomingTCP_3)
                End If
                If Features.SupportsIncomingTCPSubnet Then
                    W("IncomingSubnet_1:", .IncomingSubNet_1)
                    W("IncomingSubnet_2:", .IncomingSubNet_2)
                    W("IncomingSubnet_3:", .IncomingSubNet_3)
                End If

                W("Poll Trouble Reporting Fault Relay:", .PollFaultRelay)
                If Features.HasGeneralFaultRelay Then W("General Trouble Reporting Fault Relay:", .GeneralFaultRelay)
                If Features.HasFTCFaultRelay Then W("FTC Reporting Fault Relay:", .FTCFaultRelay)
                ' Read back with Convert.ToInt16, so RelayInverts must export as an integer.
                If Features.HasRelayInverts Then W("Relay Inverts:", .RelayInverts)
                If Features.HasRelayFollowers Then
                    For i As Integer = 0 To Features.number_of_Relays - 1
                        ' Letters run from A, so index 2 gives Relay C. The import maps the name
                        ' before the comma back to an index and recognises Relay A to Relay G.
                        Dim relay As String = "Relay " & Chr(Asc("A") + i) & ", "
                        ' The value becomes, for example, Relay C, 5; W strips no commas, and the
                        ' import splits on the comma to get the relay name and the number.
                        W("Relay Follower Pin:", relay & .RelayFollowerPinRelay(i))
                        W("Relay Follower Open Delay:", relay & .RelayFollowerOpenDelayRelay(i))
                        W("Relay Follower Open Delay Units:", relay & .RelayFollowerOpenDelayUnitsRelay(i))
                        W("Relay Follower Close Delay:", relay & .RelayFollowerCloseDelayRelay(i))
                        W("Relay Follower Close Delay Units:", relay & .RelayFollowerCloseDelayUnitsRelay(i))
                        ' Unlike the other follower values, Invert is read back as trimmed text,
                        ' not parsed as a number.
                        W("Relay Follower Invert:", relay & .RelayFollowerInvertRelay(i))
                    Next
                End If

                ' From here to the parity lines the labels are always written, and the import
                ' reads them in one ElseIf chain whatever the feature flags.
                W("Dial Port Monitor:", .DialTamperMonitor)
                W("Dial Port Enable Ringtone:", .DialEnableRingtone)
                W("Dial Port Report Poll Fail:", .DialReportPollFail)
                W("Dial Port Ring Cadence:", .DialRingCadence)
                W("Dial Port Routing:", .DialPortRouting)
                W("Dial Port Dial Tone:", .DialPortDialTone)
                W("RS485 Emulation:", .RS485PortMode)
                W("RS485 Galaxy System Id:", .RS485SystemID)
                W("RS485 Galaxy Emulation:", .RS485EmulationMode)
                W("Serial Monitor Cable:", .SerialTamperMonitor)
                W("Serial Report Poll Fail:", .SerialReportPollFail)
                W("Serial RS232 1 Emulation:", .RS232Port1EmulationMode)
                W("Serial RS232 2 Emulation:", .RS232Port2EmulationMode)
                W("Serial COM Emulation:", .ComPortEmulationMode)
                ' The import needs the space after this colon, which W supplies, and parses the
                ' value as Int16.
                W("Extra Features:", .ExtraFeatures)
                W("Tamper Input:", .TamperInput)
                W("ESMI Sia mode:", .EsmiSiaMode)
                W("ESPA Sia mode:", .EspaSiaMode)
                W("ESPA TEF mode:", .EspaTefMode)
                W("EBLTalk Swap mode:", .EBLTalkSwapMode)
                W("Serial RS232 1 Baud:", .RS232Port1Baud)
                W("Serial RS232 1 Parity:", .RS232Port1Parity)
                W("Serial RS232 2 Baud:", .RS232Port2Baud)
                W("Serial RS232 2 Parity:", .RS232Port2Parity)
                W("Serial Com Baud:", .ComPortBaud)
                W("Serial Com Parity:", .ComPortParity)

                If Features.number_of_pins > 0 Then
                    For j As Integer = 0 To Features.number_of_pins - 1
                        ' Produces lines such as Pin1: SIA: Alarm = BA: Restore = BR; the import
                        ' takes the text after the first colon as the format name.
                        lines.Add("Pin" & (j + 1) & ": " & ExportPin(j))
                        ' A second line for the same pin, such as Pin1: Pullup/down option: 2,
                        ' which the import recognises by its second field and reads with CInt.
                        If Features.HasPinPullUpDownOption Then lines.Add("Pin" & (j + 1) & ": Pullup/down option: " & .PinPullUpDownOption(j))
                    Next
                    ' Inverts on the pins at indexes 0 and 3, for example, write Input Inverts: 9.
                    W("Input Inverts:", Mask(.PinInvert))
                    W("Tamper Monitors:", Mask(.PinTamperMonitor))
                    W("Alarm Message Enableds:", Mask(.AlarmMessageEnabled))
                    ' Written as stored rather than through Mask; the import reads it back as
                    ' trimmed text.
                    W("Inputs Enabled:", .PinEnables)
                End If

                ' From here on the import matches these labels in one ElseIf chain, so a new label
                ' that contains an earlier label in that chain would be read as the earlier one.
                W("Alarm Overide Enable:", .AlarmOveride)
                W("Regular Test Alarm Period:", .RegularTestAlarmPeriod)
                W("Incert 2+/3 Mode:", .Incert23Mode)
                W("SIA Add Timestamp:", .AddSiaTimeStamp)
                W("TamperInputAlarmMessage:", .TamperAlarmMessage)
                W("TamperInputRestoreMessage:", .TamperRestoreMessage)
                W("TamperInputMessageEnabled:", .TamperMessageEnabled)
                W("PowerAlarmMessage:", .PowerAlarmMessage)
                W("PowerRestoreMessage:", .PowerRestoreMessage)
                W("PowerMessageEnabled:", .PowerMessageEnabled)
                W("BatteryAlarmMessage:", .BatteryAlarmMessage)
                W("BatteryRestoreMessage:", .BatteryRestoreMessage)
                W("BatteryMessageEnabled:", .BatteryMessageEnabled)
                W("EthernetConnectionAlarmMessage:", .EthernetConnectionAlarmMessage)
                W("EthernetConnectionRestoreMessage:", .EthernetConnectionRestoreMessage)
                W("EthernetConnectionMessageEnabled:", .EthernetConnectionMessageEnabled)
                W("CellularRegistrationAlarmMessage:", .CellularRegistrationAlarmMessage)
                W("CellularRegistrationRestoreMessage:", .CellularRegistrationRestoreMessage)
                W("CellularRegistrationMessageEnabled:", .CellularRegistrationMessageEnabled)
                W("WifiConnectionAlarmMessage:", .WifiConnectionAlarmMessage)
                W("WifiConnectionRestoreMessage:", .WifiConnectionRestoreMessage)
                W("WifiConnectionMessageEnabled:", .WifiConnectionMessageEnabled)
                W("DialPortFaultAlarmMessage:", .DialPortFaultAlarmMessage)
                W("DialPortFaultRestoreMessage:", .DialPortFaultRestoreMessage)
                W("DialPortFaultMessageEnabled:", .DialPortFaultMessageEnabled)
                W("RS2321ConnectionAlarmMessage:", .RS2321ConnectionAlarmMessage)
                ' The Connectiont spelling matches the import's label character for character, as
                ' do the RS2322, Com and RS485 restore labels.
                W("RS2321ConnectiontRestoreMessage:", .RS2321ConnectionRestoreMessage)
                W("RS2321ConnectionMessageEnabled:", .RS2321ConnectionMessageEnabled)
                W("RS2322ConnectionAlarmMessage:", .RS2322ConnectionAlarmMessage)
                W("RS2322ConnectiontRestoreMessage:", .RS2322ConnectionRestoreMessage)
                W("RS2322ConnectionMessageEnabled:", .RS2322ConnectionMessageEnabled)
                W("ComConnectionAlarmMessage:", .ComConnectionAlarmMessage)
                W("ComConnectiontRestoreMessage:", .ComConnectionRestoreMessage)
                W("ComConnectionMessageEnabled:", .ComConnectionMessageEnabled)
                W("RS485ConnectionAlarmMessage:", .RS485ConnectionAlarmMessage)
                W("RS485ConnectiontRestoreMessage:", .RS485ConnectionRestoreMessage)
                W("RS485ConnectionMessageEnabled:", .RS485ConnectionMessageEnabled)
            End With
            ' WriteAllLines creates or overwrites the file at SaveFileDialog.FileName, so the
            ' dialog must have supplied a name before this runs.
            File.WriteAllLines(SaveFileDialog.FileName, lines)
        Catch ex As Exception
            ' Failures are only logged, with empty context text; unlike the import, no message
            ' reaches the user.
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' A value inside a pin or relay line: neither the line's colons nor its equals signs.
    ''' </summary>
    Private Function Clean(ByVal value As String) As String
        ' Nothing becomes an empty string, so a missing message still yields its field, and
        ' removing colons and equals signs stops a value from adding or splitting fields the
        ' import counts.
        Return If(value, "").Replace(":", "").Replace("=", "")
    End Function

    ''' <summary>
    ''' One pin's format and messages, as ImportLoad reads them for combined or separate alarms.
    ''' </summary>
    Private Function ExportPin(ByVal j As Integer) As String
        Dim message As String = Clean(MyDeviceInfo.AlarmMessage(j))
        Dim restore As String = Clean(MyDeviceInfo.RestoreMessage(j))
        ' Combined mode keeps alarm and restore together in AlarmMessage; otherwise restore sits
        ' in RestoreMessage. The import uses the same flag, so both sides agree on the layout.
        Dim combined As Boolean = Features.UsesCombinedAlarms
        Select Case MyDeviceInfo.AlarmFormat(j)
            Case ClsDeviceInfo.AlarmProtocols.FF
                ' Val reads the leading number of the stored code, so 3 gives Alarm/Restore with
                ' Invert = True, and an empty or non-numeric message gives 0 and exports as
                ' Disabled.
                Select Case Val(message)
                    Case 1 : Return "FF: Alarm/Restore: Invert = False"
                    Case 2 : Return "FF: Open/Close: Invert = False"
                    Case 3 : Return "FF: Alarm/Restore: Invert = True"
                    Case 4 : Return "FF: Open/Close: Invert = True"
                    Case Else : Return "FF: Disabled"
                End Select
            Case ClsDeviceInfo.AlarmProtocols.SIA
                If combined Then
                    ' The appended underscore guarantees a second part: BA becomes BA_ and splits
                    ' into BA and an empty restore, while BA_BR splits into BA and BR. Anything
                    ' after a second underscore is not written.
                    Dim parts As String() = (message & "_").Split("_"c)
                    Return "SIA: Alarm = " & parts(0) & ": Restore = " & parts(1)
                End If
                Return "SIA: Alarm = " & message & ": Restore = " & restore
            Case ClsDeviceInfo.AlarmProtocols.SMS
                ' Combined mode omits the Restore field; the import reads that third field only
                ' when combined alarms are off.
                Return "SMS: Number = " & Clean(MyDeviceInfo.AlarmCallNumber(j)) & ": Message = " & message & If(combined, "", ": Restore = " & restore)
            ' Any format other than FF, SIA or SMS is exported in the CID layout.
            Case Else
                ' In combined mode the two-character prefix such as ~3 is dropped first, and
                ' padding to eight characters keeps the Substring calls in range for short codes.
                ' For example, ~313001005 gives 13001005, so Event 130, Group 01, Zone 005 and
                ' Restore True, which the import joins back into ~313001005. Characters past the
                ' eighth are not written.
                Dim digits As String = If(combined AndAlso message.StartsWith("~"), message.Substring(2), message).PadRight(8)
                Return "CID: Event = " & digits.Substring(0, 3) & ": Group = " & digits.Substring(3, 2) & ": Zone = " & digits.Substring(5, 3) &
                    If(combined, ": Restore = " & message.StartsWith("~3"), "")
        End Select
    End Function
#End Region

#Region "NTP"
    ''' <summary>
    ''' Reads the alternative NTP pool for the Additional tab (%I165).
    ''' </summary>
    Private Sub RefreshNtpAlternativePool()
        ' ReceiveData is a form-level field that each command overwrites. A Nothing reply, or one
        ' without OK, leaves AlternativeNtpPool as it was.
        ReceiveData = comms.SendCommand("AT%I165?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
        If ReceiveData IsNot Nothing AndAlso ReceiveData.Contains("OK") Then
            CleanResponse(ReceiveData, True)
            ' Stores whatever ReceiveData holds after CleanResponse, trimmed.
            MyDeviceInfo.AlternativeNtpPool = Trim(ReceiveData)
        End If
    End Sub

    Private Sub ButtonNtpAlternativePoolSave_Click(sender As Object, e As EventArgs) Handles ButtonNtpAlternativePoolSave.Click
        Try
            ' The trimmed box text is sent inside double quotes, so a box holding abc sends
            ' AT%I165="abc" followed by CR LF.
            ReceiveData = comms.SendCommand("AT%I165=""" & Trim(TextBoxNtpAlternativePool.Text) & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
            If ReceiveData IsNot Nothing AndAlso ReceiveData.Contains("OK") Then
                ' The local copy changes only after the unit replies OK, so MyDeviceInfo keeps the
                ' old pool when the write is not confirmed.
                MyDeviceInfo.AlternativeNtpPool = Trim(TextBoxNtpAlternativePool.Text)
            Else
                MsgBox("The unit was unable to confirm the NTP pool, please try again!")
            End If
        Catch ex As Exception
            ' Exceptions from the send are logged with empty context text, and no message box is
            ' shown for them.
            log.ErrorLogging(ex, "")
        End Try
    End Sub
#End Region
End Class
