' Imports a device configuration from the text file chosen in OpenFileDialog. Each line is matched
' by its label text, and the value after its first colon is copied into a new ClsDeviceInfo.
' Labels for optional hardware are read only when the matching Features flag is set. Once the
' whole file has been read, the result replaces DesiredDeviceInfo. A set of address fields is then
' checked with validation.ValidateIPConverttoNonDotted, and any that fail are overwritten with
' zeros. After the user is told the load is done, the form's Update methods run in a fixed order.
' Any exception along that path is logged, shown in a message box and ends the import.
Imports System.Configuration.Install
Imports System.IO
Imports System.IO.Ports
Imports System.Threading

Partial Public Class FrmConfiguration
    Inherits System.Windows.Forms.Form

#Region "Import CSV"
    ''' <summary>
    ''' Reads OpenFileDialog.FileName, so the dialog must already hold a chosen path; an empty or
    ''' missing path makes the FileStream constructor throw into the Catch below. Parsing is a
    ''' single pass in which every line goes through all the label checks. For plain value fields, a
    ''' later line with the same label overwrites the earlier value; Paths and RelaySettings are
    ''' added to instead. DesiredDeviceInfo is not touched until the loop ends, so a failure while
    ''' reading leaves the previous desired settings in place.
    ''' </summary>
    Private Sub ImportLoad()
		Dim FS As FileStream = Nothing 'File stream
		Dim SR As StreamReader = Nothing 'File stream reader
		' A fresh object is filled rather than a copy of the current settings. Any field whose
		' label is absent from the file, or sits in a group whose Features flag is off, keeps the
		' ClsDeviceInfo default. The account at the "????" check is the one value taken from
		' MyDeviceInfo instead.
		Dim DI As New ClsDeviceInfo
		' Holds the current line split on colons. A value containing its own colon is cut short:
		' "Label: a:b" leaves " a" at index 1. A line with a known label but no colon has only
		' index 0, so reading index 1 throws and ends the whole import.
		Dim splitString() As String
		' Second-level split, on '=' or ',', of one colon-separated part, for lines that pack
		' several "name = value" pairs or a relay name and a number.
		Dim splitString2() As String
		' Holds the text of the line currently being parsed.
		Dim File As String = ""
		' Collects the pieces of a SIA or CID pin message before it is stored in AlarmMessage.
		Dim StringtoConvert As String
		Try
			' Only read access is requested, so a read-only file can still be imported.
			' FileShare.ReadWrite lets other programs keep the file open meanwhile.
			FS = New FileStream(OpenFileDialog.FileName, FileMode.Open, FileAccess.Read, FileShare.ReadWrite)
			' With no encoding given, StreamReader reads UTF-8 and switches encoding if the file
			' begins with a byte-order mark.
			SR = New StreamReader(FS)
			' One iteration per line. An empty file skips the loop, so DI keeps its defaults and
			' still goes through validation and the page updates.
			Do While SR.EndOfStream = False
				' These are declared inside the loop without initialisers, so Visual Basic keeps
				' their values between iterations. Every branch that reads them assigns them
				' earlier on the same line.
				Dim i As Integer
				Dim j As Int16
				File = SR.ReadLine
				' These five labels form one ElseIf chain, so a line that matches one is not
				' tested against the rest of the chain. The separate If blocks that follow still
				' test that line.
				If File.Contains("Unit Model and Build Number:") Then
					splitString = File.Split(New Char() {":"c})
					' Index 1 is the text between the first and second colon; Trim removes the
					' spaces around it.
					DI.DiallerIdentification = Trim(splitString(1))
				ElseIf File.Contains("Unit Changeset Number:") Then
					splitString = File.Split(New Char() {":"c})
					DI.ChangesetNumber = Trim(splitString(1))
				ElseIf File.Contains("Unit Account Name / Number:") Then
					splitString = File.Split(New Char() {":"c})
					' When the exported value contains "????", the account already held in
					' MyDeviceInfo is used instead of that text.
					If Not splitString(1).Contains("????") Then
						DI.Account = Trim(splitString(1))
					Else
						DI.Account = MyDeviceInfo.Account
					End If
				ElseIf File.Contains("Alarm Recieving Centre IP Address:") Then
					splitString = File.Split(New Char() {":"c})
					' The address is stored as written here and only checked after the whole file
					' is read.
					DI.ARCIP = Trim(splitString(1))
				ElseIf File.Contains("Alarm Transmission Protocol: ") Then
					splitString = File.Split(New Char() {":"c})
					DI.AlarmTxProtocol = Trim(splitString(1))
				End If
				' This test sits outside the chain above, so it runs on every line whatever
				' matched before.
				If File.Contains("Service Mode: ") Then
					splitString = File.Split(New Char() {":"c})
					DI.ServiceMode = Trim(splitString(1))
				End If

				If File.Contains("Language:") Then
					splitString = File.Split(New Char() {":"c})
					DI.Language = Trim(splitString(1))
				End If

				' Each DC-09 label has its own If rather than an ElseIf, and no label is contained
				' in another, so a line sets at most one of these fields. When the flag is off,
				' these lines are ignored and the fields keep their defaults.
				If Features.SupportsDc09Transmitter = True Then
					If File.Contains("DC-09 Tx Primary IP Reciever Address:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxMainIPReceiverAddress = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx Primary IP Reciever TCP Port:") Then
						splitString = File.Split(New Char() {":"c})
						' The port is assigned as trimmed text; any conversion to a number happens
						' in the assignment to the ClsDeviceInfo property.
						DI.Dc09TxMainIPReceiverTcpPort = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx Primary Cellular Reciever Address:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxMainCellularReceiverAddress = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx Primary Cellular Reciever TCP Port:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxMainCellularReceiverTcpPort = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx Backup IP Reciever Address:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxBackupIPReceiverAddress = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx Backup IP Reciever TCP Port:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxBackupIPReceiverTcpPort = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx Backup IP Receiver Enabled:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxBackupIPReceiverEnabled = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx Backup Cellular Reciever Address:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxBackupCellularReceiverAddress = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx Backup Cellular Reciever TCP Port:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxBackupCellularReceiverTcpPort = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx Backup Cellular Receiver Enabled:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxBackupCellularReceiverEnabled = Trim(splitString(1))
					End If
					' "DC-09 Tx Encryption Key:" does not contain "DC-09 Tx Encryption:", so the
					' key line and the encryption mode line each reach only their own field.
					If File.Contains("DC-09 Tx Encryption Key:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxEncryptionKey = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx Encryption:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxEncryption = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx Primary Polling Period:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxPrimaryPollingPeriod = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx Background Polling Period:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxBackgroundPollingPeriod = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx Primary Reporting Delay:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxPrimaryReportingDelay = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx Background Reporting Delay:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxBackgroundReportingDelay = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx Account Prefix:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxAccountPrefix = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx Receiver Number:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxReceiverNumber = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx IP Main Channel State Alarm Message:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxIPMainChannelAlarmMessage = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx IP Main Channel State Restore Message:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxIPMainChannelRestoreMessage = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx Cellular Main Channel State Alarm Message:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxCellularMainChannelAlarmMessage = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx Cellular Main Channel State Restore Message:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxCellularMainChannelRestoreMessage = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx IP Backup Channel State Alarm Message:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxIPBackupChannelAlarmMessage = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx IP Backup Channel State Restore Message:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxIPBackupChannelRestoreMessage = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx Cellular Backup Channel State Alarm Message:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxCellularBackupChannelAlarmMessage = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx Cellular Backup Channel State Restore Message:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxCellularBackupChannelRestoreMessage = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx IP Main Channel State Message Enabled:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxIPMainChannelStateMessageEnabled = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx Cellular Main Channel State Message Enabled:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxCellularMainChannelStateMessageEnabled = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx IP Backup Channel State Message Enabled:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxIPBackupChannelStateMessageEnabled = Trim(splitString(1))
					End If
					If File.Contains("DC-09 Tx Cellular Backup Channel State Message Enabled:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Dc09TxCellularBackupChannelStateMessageEnabled = Trim(splitString(1))
					End If
				End If
				' Ethernet labels are read only when the product has Ethernet; otherwise these
				' lines pass through untouched.
				If Features.Ethernet Then
					If File.Contains("Ethernet Path: Enabled") Then
						' Paths is added to, not set. Each enabled line adds its own amount on top
						' of the starting value: Ethernet, PSTN and cellular enabled lines once
						' each raise it by 1 + 4 + 10 = 15. A repeated enabled line adds again.
						DI.Paths += 1
						DI.EnableEth = True
					ElseIf File.Contains("Ethernet Path: Disabled") Then
						' The disabled line clears only EnableEth and leaves Paths unchanged.
						DI.EnableEth = False
					ElseIf File.Contains("IP type: DHCP") And Not File.Contains("WiFi IP type:") Then
						DI.EthernetDHCP = True
					ElseIf File.Contains("IP type: Manual") And Not File.Contains("WiFi IP type:") Then
						DI.EthernetDHCP = False
					ElseIf (File.Contains("Unit IP Address:") And (Not DI.EthernetDHCP)) Then
						splitString = File.Split(New Char() {":"c})
						DI.UnitIP = Trim(splitString(1))
					ElseIf (File.Contains("Subnet Mask:") And Not File.Contains("WiFi Subnet Mask:") And (Not DI.EthernetDHCP)) Then
						splitString = File.Split(New Char() {":"c})
						DI.SubnetMask = Trim(splitString(1))
					ElseIf (File.Contains("Gateway IP Address:") And (Not DI.EthernetDHCP)) Then
						splitString = File.Split(New Char() {":"c})
						DI.GatewayIP = Trim(splitString(1))
					ElseIf File.Contains("Ethernet Trouble Reporting Via Relay: True") Then
						' RelaySettings is added to, not combined with Or, so a True line that
						' appears twice adds RELAY_MASK_ETH twice. The False line clears only
						' EthRelay and leaves RelaySettings alone.
						DI.RelaySettings += Features.RELAY_MASK_ETH
						DI.EthRelay = True
					ElseIf File.Contains("Ethernet Trouble Reporting Via Relay: False") Then
						DI.EthRelay = False
					ElseIf File.Contains("Ethernet Trouble Reporting Fault Relay:") Then
						splitString = File.Split(New Char() {":"c})
						' Convert.ToInt16 on a string accepts spaces around the digits, so no Trim
						' is needed. Non-numeric text throws FormatException and ends the import.
						DI.EthFaultRelay = Convert.ToInt16(splitString(1))
					End If
				End If
				' Ethernet 2 labels form one chain and are read only when the product reports a
				' second Ethernet port.
				If Features.HasEthernet2 Then
					If File.Contains("Ethernet 2 IP Address:") Then
						splitString = File.Split(New Char() {":"c})
						DI.UnitEth2IP = Trim(splitString(1))
					ElseIf File.Contains("Cellular Bridge Destination:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Eth2ClientIP = Trim(splitString(1))
					ElseIf File.Contains("Ethernet 2 IP Mode:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Eth2IPMode = Convert.ToInt16(splitString(1))
					ElseIf File.Contains("Ethernet 2 DHCP:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Eth2Dhcp = Trim(splitString(1))
					ElseIf File.Contains("Ethernet 2 Remote Access:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Ethernet2RemoteAccess = Convert.ToInt16(splitString(1))
					ElseIf File.Contains("Ethernet 2 Emulation Mode:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Ethernet2EmulationMode = Convert.ToInt16(splitString(1))
					ElseIf File.Contains("Ethernet 2 DC-09 Encryption Key:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Ethernet2Dc09EncryptionKey = Trim(splitString(1))
					ElseIf File.Contains("Ethernet 2 DC-09 Encryption:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Ethernet2Dc09Encryption = Convert.ToInt16(splitString(1))
					ElseIf File.Contains("Ethernet 2 DC-09 Polling Period:") Then
						splitString = File.Split(New Char() {":"c})
						' The polling period and IP port below use Convert.ToInt32, while the
						' other Ethernet 2 numbers use Int16, so values above 32767 are accepted
						' only for these two.
						DI.Ethernet2Dc09PollingPeriod = Convert.ToInt32(splitString(1))
					ElseIf File.Contains("Ethernet 2 DC-09 IP Port:") Then
						splitString = File.Split(New Char() {":"c})
						DI.Ethernet2Dc09IpPort = Convert.ToInt32(splitString(1))
					End If
				End If
				If Features.GPRS Then
					' The GPRS wording and the Cellular Data wording are both accepted for the
					' same fields, so files using either label import alike. An enabled line adds
					' 10 to Paths.
					If File.Contains("GPRS Path: Enabled") Or File.Contains("Cellular Data Path: Enabled") Then
						DI.Paths += 10
						DI.EnableGPRS = True
					ElseIf File.Contains("GPRS Path: Disabled") Or File.Contains("Cellular Data Path: Disabled") Then
						DI.EnableGPRS = False
					ElseIf File.Contains("GPRS User Name:") Or File.Contains("Cellular Data User Name:") Then
						splitString = File.Split(New Char() {":"c})
						DI.GPRSUser = Trim(splitString(1))
					ElseIf File.Contains("GPRS Password:") Or File.Contains("Cellular Data Password:") Then
						splitString = File.Split(New Char() {":"c})
						DI.GPRSPassword = Trim(splitString(1))
					ElseIf File.Contains("Access Point Name:") Then
						splitString = File.Split(New Char() {":"c})
						DI.GPRSAPN = Trim(splitString(1))
					ElseIf File.Contains("Roaming Enabled: ") Then
						splitString = File.Split(New Char() {":"c})
						DI.GPRSRoaming = Trim(splitString(1))
					ElseIf File.Contains("Technology Required: ") Then
						splitString = File.Split(New Char() {":"c})
						DI.GPRSTechnologyRequired = Trim(splitString(1))
					ElseIf File.Contains("Sim Pin:") Then
						splitString = File.Split(New Char() {":"c})
						DI.SimPin = Trim(splitString(1))
					ElseIf File.Contains("GPRS Trouble Reporting Via Relay: True") Or File.Contains("Cellular Data Trouble Reporting Via Relay: True") Then
						DI.RelaySettings += Features.RELAY_MASK_GSM
						DI.GSMRelay = True
					ElseIf File.Contains("GPRS Trouble Reporting Via Relay: False") Or File.Contains("Cellular Data Trouble Reporting Via Relay: False") Then
						DI.GSMRelay = False
					ElseIf File.Contains("GPRS Trouble Reporting Fault Relay:") Or File.Contains("Cellular Data Trouble Reporting Fault Relay:") Then
						splitString = File.Split(New Char() {":"c})
						DI.UMTSFaultRelay = Convert.ToInt16(splitString(1))
					ElseIf File.Contains("Relay") And File.Contains(": Incoming Number = ") Then
						splitString = File.Split(New Char() {":"c})
						' Removes the word "Relay" from the label and parses the rest: "Relay2"
						' gives 2 - 1 = 1.
						i = CInt(Trim(splitString(0).Replace("Relay", ""))) - 1
						splitString2 = splitString(1).Split(New Char() {"="c})
						DI.RelayCallNumber(i) = Trim(splitString2(1))
						splitString2 = splitString(2).Split(New Char() {"="c})
						DI.RelayActivation(i) = Trim(splitString2(1))
						splitString2 = splitString(3).Split(New Char() {"="c})
						DI.RelayDeactivation(i) = Trim(splitString2(1))
					ElseIf File.Contains("Line Fail Number") Then
						splitString = File.Split(New Char() {":"c})
						i = CInt(Trim(splitString(0).Replace("Line Fail Number", ""))) - 1
						DI.MessagingLineFailNumber(i) = Trim(splitString(1))
					ElseIf File.Contains("Line Fail Message  :") Then
						splitString = File.Split(New Char() {":"c})
						DI.MessagingLineFail = Trim(splitString(1))
					ElseIf File.Contains("Line Restore Message  :") Then
						splitString = File.Split(New Char() {":"c})
						DI.MessagingLineRestore = Trim(splitString(1))
					ElseIf File.Contains("Alarm Call Number") Then
						splitString = File.Split(New Char() {":"c})
						' Same numbering rule: "Alarm Call Number1" writes index 0.
						i = CInt(Trim(splitString(0).Replace("Alarm Call Number", ""))) - 1
						DI.MessagingAlarmCallNumber(i) = Trim(splitString(1))
					ElseIf File.Contains("Alarm Call Message  :") Then
						splitString = File.Split(New Char() {":"c})
						DI.MessagingAlarmCall = Trim(splitString(1))
					End If
				End If
				If Features.ISDN Then
					If File.Contains("MSN Telephone Number:") Then
						splitString = File.Split(New Char() {":"c})
						DI.ISDNMSNNumber = Trim(splitString(1))
					ElseIf File.Contains("ISDN Trouble Reporting Via Relay: True") Then
						DI.RelaySettings += Features.RELAY_MASK_ISDN
						DI.ISDNRelay = True
					ElseIf File.Contains("ISDN Trouble Reporting Via Relay: False") Then
						DI.ISDNRelay = False
					End If
				End If
				' WiFi labels are read only when the product has WiFi. An enabled line adds 16 to
				' Paths.
				If Features.WiFi Then
					If File.Contains("WiFi Path: Enabled") Then
						DI.Paths += 16
						DI.EnableWifi = True
					ElseIf File.Contains("WiFi Path: Disabled") Then
						DI.EnableWifi = False
					ElseIf File.Contains("WiFi SSID:") Then
						splitString = File.Split(New Char() {":"c})
						DI.WifiSSID = Trim(splitString(1))
					ElseIf File.Contains("WiFi Trouble Reporting Fault Relay:") Then
						splitString = File.Split(New Char() {":"c})
						DI.WifiFaultRelay = Convert.ToInt16(splitString(1))
						' The WiFi key is never read from the file. A fixed masked string is
						' stored when the fault relay line is read, in line with the closing
						' message that the WiFi key is not updated.
						DI.WifiKey = "********"
					ElseIf File.Contains("WiFi IP type: DHCP") Then
						DI.WiFiDHCP = True
					ElseIf File.Contains("WiFi IP type: Manual") Then
						DI.WiFiDHCP = False
					ElseIf (File.Contains("WiFi Unit IP address:") And (Not DI.WiFiDHCP)) Then
						splitString = File.Split(New Char() {":"c})
						DI.WiFiUnitIP = Trim(splitString(1))
					ElseIf (File.Contains("WiFi Subnet Mask:") And (Not DI.WiFiDHCP)) Then
						splitString = File.Split(New Char() {":"c})
						DI.WiFiSubnetMask = Trim(splitString(1))
					ElseIf (File.Contains("WiFi Gateway IP:") And (Not DI.WiFiDHCP)) Then
						splitString = File.Split(New Char() {":"c})
						DI.WiFiGatewayIP = Trim(splitString(1))
					End If
				End If
				' PSTN labels are read only when the product has a PSTN line. An enabled line adds
				' 4 to Paths.
				If Features.PSTN Then
					If File.Contains("PSTN Path: Enabled") Then
						DI.Paths += 4
						DI.EnablePSTN = True
					ElseIf File.Contains("PSTN Path: Disabled") Then
						DI.EnablePSTN = False
					ElseIf File.Contains("PSTN Trouble Reporting Via Relay: True") Then
						DI.RelaySettings += Features.RELAY_MASK_PSTN
						DI.PSTNRelay = True
					ElseIf File.Contains("PSTN Trouble Reporting Via Relay: False") Then
						DI.PSTNRelay = False
					ElseIf File.Contains("PSTN Trouble Reporting Fault Relay:") Then
						splitString = File.Split(New Char() {":"c})
						DI.PSTNFaultRelay = Convert.ToInt16(splitString(1))
					ElseIf File.Contains("PSTN ARC Main Number:") Then
						splitString = File.Split(New Char() {":"c})
						DI.TelephoneAlarmsMain = Trim(splitString(1))
					ElseIf File.Contains("PSTN ARC Backup Number:") Then
						splitString = File.Split(New Char() {":"c})
						DI.TelephoneAlarmsBackup = Trim(splitString(1))
					ElseIf File.Contains("PSTN Audio: Low") Then
						DI.TelephoneAudio = 0
					ElseIf File.Contains("PSTN Audio: High") Then
						DI.TelephoneAudio = 1
					ElseIf File.Contains("PSTN Tone Detect: Low") Then
						DI.TelephoneToneDetect = 1
					ElseIf File.Contains("PSTN Tone Detect: High") Then
						DI.TelephoneToneDetect = 0
					ElseIf File.Contains("PSTN Test Alarm Period:") Then
						splitString = File.Split(New Char() {":"c})
						' Parsed as Int16, so the period must lie between -32768 and 32767 or the
						' import ends.
						DI.TelephoneTestAlarmPeriod = Convert.ToInt16(splitString(1))
					ElseIf File.Contains("PSTN Polling Main Number:") Then
						splitString = File.Split(New Char() {":"c})
						DI.TelephonePollingMain = Trim(splitString(1))
					ElseIf File.Contains("PSTN Polling Backup Number:") Then
						splitString = File.Split(New Char() {":"c})
						DI.TelephonePollingBackup = Trim(splitString(1))
					ElseIf File.Contains("PSTN Polling Period:") Then
						splitString = File.Split(New Char() {":"c})
						DI.TelephonePollPeriod = Trim(splitString(1))
					End If
				End If
				' This label is read on every product, whatever the feature flags.
				If File.Contains("IncomingUDLPort:") Then
					splitString = File.Split(New Char() {":"c})
					DI.IncomingUDLPort = Trim(splitString(1))
				End If
				' Incoming addresses and subnets are parsed only under their flags, yet all six
				' are validated after the loop whatever the flags.
				If Features.SupportsIncomingIpAddresses Then
					If File.Contains("IncomingTCP_1:") Then
						splitString = File.Split(New Char() {":"c})
						DI.IncomingTCP_1 = Trim(splitString(1))
					ElseIf File.Contains("IncomingTCP_2:") Then
						splitString = File.Split(New Char() {":"c})
						DI.IncomingTCP_2 = Trim(splitString(1))
					ElseIf File.Contains("IncomingTCP_3:") Then
						splitString = File.Split(New Char() {":"c})
						DI.IncomingTCP_3 = Trim(splitString(1))
					End If
				End If
				If Features.SupportsIncomingTCPSubnet Then
					If File.Contains("IncomingSubnet_1:") Then
						splitString = File.Split(New Char() {":"c})
						DI.IncomingSubNet_1 = Trim(splitString(1))
					ElseIf File.Contains("IncomingSubnet_2:") Then
						splitString = File.Split(New Char() {":"c})
						DI.IncomingSubNet_2 = Trim(splitString(1))
					ElseIf File.Contains("IncomingSubnet_3:") Then
						splitString = File.Split(New Char() {":"c})
						DI.IncomingSubNet_3 = Trim(splitString(1))
					End If
				End If
				' The poll fault relay is read on every product; the general and FTC relays below
				' need their flags.
				If File.Contains("Poll Trouble Reporting Fault Relay:") Then
					splitString = File.Split(New Char() {":"c})
					DI.PollFaultRelay = Convert.ToInt16(splitString(1))
				End If
				If Features.HasGeneralFaultRelay Then
					If File.Contains("General Trouble Reporting Fault Relay:") Then
						splitString = File.Split(New Char() {":"c})
						DI.GeneralFaultRelay = Convert.ToInt16(splitString(1))
					End If
				End If
				If Features.HasFTCFaultRelay Then
					If File.Contains("FTC Reporting Fault Relay:") Then
						splitString = File.Split(New Char() {":"c})
						DI.FTCFaultRelay = Convert.ToInt16(splitString(1))
					End If
				End If
				If Features.HasRelayInverts Then
					If File.Contains("Relay Inverts:") Then
						splitString = File.Split(New Char() {":"c})
						DI.RelayInverts = Convert.ToInt16(splitString(1))
					End If
				End If
				If Features.HasRelayFollowers Then
					' Dim with an initialiser runs on each pass, so relay_index starts at 0 for
					' every line. A relay name outside A to G therefore writes to index 0.
					Dim relay_index As Int16 = 0
					Dim stringtoparse As String
					' A line such as "Relay Follower Pin: Relay C, 4" is split at the comma:
					' "Relay C" selects index 2, and 4 goes to RelayFollowerPinRelay(2). A line
					' without a comma throws.
					If (File.Contains("Relay Follower Pin:")) Then
						splitString = File.Split(New Char() {":"c})
						splitString = splitString(1).Split(New Char() {","c})
						stringtoparse = Trim(splitString(0))
						Select Case stringtoparse
							Case "Relay A"
								relay_index = 0
							Case "Relay B"
								relay_index = 1
							Case "Relay C"
								relay_index = 2
							Case "Relay D"
								relay_index = 3
							Case "Relay E"
								relay_index = 4
							Case "Relay F"
								relay_index = 5
							Case "Relay G"
								relay_index = 6
						End Select
						DI.RelayFollowerPinRelay(relay_index) = Convert.ToInt16(Trim(splitString(1)))
					End If
					If (File.Contains("Relay Follower Open Delay:")) Then
						splitString = File.Split(New Char() {":"c})
						splitString = splitString(1).Split(New Char() {","c})
						stringtoparse = Trim(splitString(0))
						Select Case stringtoparse
							Case "Relay A"
								relay_index = 0
							Case "Relay B"
								relay_index = 1
							Case "Relay C"
								relay_index = 2
							Case "Relay D"
								relay_index = 3
							Case "Relay E"
								relay_index = 4
							Case "Relay F"
								relay_index = 5
							Case "Relay G"
								relay_index = 6
						End Select
						DI.RelayFollowerOpenDelayRelay(relay_index) = Convert.ToInt16(Trim(splitString(1)))
					End If
					' "Relay Follower Open Delay Units:" does not contain "Relay Follower Open
					' Delay:", so the delay and its units never both fire on one line. The same
					' holds for the close delay pair.
					If (File.Contains("Relay Follower Open Delay Units:")) Then
						splitString = File.Split(New Char() {":"c})
						splitString = splitString(1).Split(New Char() {","c})
						stringtoparse = Trim(splitString(0))
						Select Case stringtoparse
							Case "Relay A"
								relay_index = 0
							Case "Relay B"
								relay_index = 1
							Case "Relay C"
								relay_index = 2
							Case "Relay D"
								relay_index = 3
							Case "Relay E"
								relay_index = 4
							Case "Relay F"
								relay_index = 5
							Case "Relay G"
								relay_index = 6
						End Select
						DI.RelayFollowerOpenDelayUnitsRelay(relay_index) = Convert.ToInt16(Trim(splitString(1)))
					End If
					If (File.Contains("Relay Follower Close Delay:")) Then
						splitString = File.Split(New Char() {":"c})
						splitString = splitString(1).Split(New Char() {","c})
						stringtoparse = Trim(splitString(0))
						Select Case stringtoparse
							Case "Relay A"
								relay_index = 0
							Case "Relay B"
								relay_index = 1
							Case "Relay C"
								relay_index = 2
							Case "Relay D"
								relay_index = 3
							Case "Relay E"
								relay_index = 4
							Case "Relay F"
								relay_index = 5
							Case "Relay G"
								relay_index = 6
						End Select
						DI.RelayFollowerCloseDelayRelay(relay_index) = Convert.ToInt16(Trim(splitString(1)))
					End If
					If (File.Contains("Relay Follower Close Delay Units:")) Then
						splitString = File.Split(New Char() {":"c})
						splitString = splitString(1).Split(New Char() {","c})
						stringtoparse = Trim(splitString(0))
						Select Case stringtoparse
							Case "Relay A"
								relay_index = 0
							Case "Relay B"
								relay_index = 1
							Case "Relay C"
								relay_index = 2
							Case "Relay D"
								relay_index = 3
							Case "Relay E"
								relay_index = 4
							Case "Relay F"
								relay_index = 5
							Case "Relay G"
								relay_index = 6
						End Select
						DI.RelayFollowerCloseDelayUnitsRelay(relay_index) = Convert.ToInt16(Trim(splitString(1)))
					End If
					If (File.Contains("Relay Follower Invert:")) Then
						splitString = File.Split(New Char() {":"c})
						splitString = splitString(1).Split(New Char() {","c})
						stringtoparse = Trim(splitString(0))
						Select Case stringtoparse
							Case "Relay A"
								relay_index = 0
							Case "Relay B"
								relay_index = 1
							Case "Relay C"
								relay_index = 2
							Case "Relay D"
								relay_index = 3
							Case "Relay E"
								relay_index = 4
							Case "Relay F"
								relay_index = 5
							Case "Relay G"
								relay_index = 6
						End Select
						' The invert value is stored as trimmed text rather than converted with
						' Convert.ToInt16 like the other follower settings.
						DI.RelayFollowerInvertRelay(relay_index) = Trim(splitString(1))
					End If
				End If
				' Dial port, serial and RS485 labels form one chain read on every product. "RS485
				' Galaxy Emulation:" does not contain "RS485 Emulation:", so each lands in its own
				' field.
				If File.Contains("Dial Port Monitor:") Then
					splitString = File.Split(New Char() {":"c})
					DI.DialTamperMonitor = Trim(splitString(1))
				ElseIf File.Contains("Dial Port Enable Ringtone:") Then
					splitString = File.Split(New Char() {":"c})
					DI.DialEnableRingtone = Trim(splitString(1))
				ElseIf File.Contains("Dial Port Report Poll Fail:") Then
					splitString = File.Split(New Char() {":"c})
					DI.DialReportPollFail = Trim(splitString(1))
				ElseIf File.Contains("Dial Port Ring Cadence:") Then
					splitString = File.Split(New Char() {":"c})
					DI.DialRingCadence = Trim(splitString(1))
				ElseIf File.Contains("Dial Port Routing:") Then
					splitString = File.Split(New Char() {":"c})
					DI.DialPortRouting = Convert.ToInt16(splitString(1))
				ElseIf File.Contains("Dial Port Dial Tone:") Then
					splitString = File.Split(New Char() {":"c})
					DI.DialPortDialTone = Convert.ToInt16(splitString(1))
				ElseIf File.Contains("RS485 Emulation:") Then
					splitString = File.Split(New Char() {":"c})
					DI.RS485PortMode = Convert.ToInt16(splitString(1))
				ElseIf File.Contains("RS485 Galaxy System Id:") Then
					splitString = File.Split(New Char() {":"c})
					DI.RS485SystemID = Trim(splitString(1))
				ElseIf File.Contains("RS485 Galaxy Emulation:") Then
					splitString = File.Split(New Char() {":"c})
					DI.RS485EmulationMode = Convert.ToInt16(splitString(1))
				ElseIf File.Contains("Serial Monitor Cable:") Then
					splitString = File.Split(New Char() {":"c})
					DI.SerialTamperMonitor = Trim(splitString(1))
				ElseIf File.Contains("Serial Report Poll Fail:") Then
					splitString = File.Split(New Char() {":"c})
					DI.SerialReportPollFail = Trim(splitString(1))
				ElseIf File.Contains("Serial RS232 1 Emulation:") Then
					splitString = File.Split(New Char() {":"c})
					DI.RS232Port1EmulationMode = Convert.ToInt16(splitString(1))
				ElseIf File.Contains("Serial RS232 2 Emulation:") Then
					splitString = File.Split(New Char() {":"c})
					DI.RS232Port2EmulationMode = Convert.ToInt16(splitString(1))
				ElseIf File.Contains("Serial COM Emulation:") Then
					splitString = File.Split(New Char() {":"c})
					DI.ComPortEmulationMode = Convert.ToInt16(splitString(1))
				ElseIf File.Contains("Extra Features: ") Then
					splitString = File.Split(New Char() {":"c})
					DI.ExtraFeatures = Convert.ToInt16(splitString(1))
				ElseIf File.Contains("Tamper Input: ") Then
					splitString = File.Split(New Char() {":"c})
					DI.TamperInput = Trim(splitString(1))
				ElseIf File.Contains("ESMI Sia mode: ") Then
					splitString = File.Split(New Char() {":"c})
					DI.EsmiSiaMode = Convert.ToInt16(Trim(splitString(1)))
				ElseIf File.Contains("ESPA Sia mode: ") Then
					splitString = File.Split(New Char() {":"c})
					DI.EspaSiaMode = Convert.ToInt16(Trim(splitString(1)))
				ElseIf File.Contains("ESPA TEF mode: ") Then
					splitString = File.Split(New Char() {":"c})
					DI.EspaTefMode = Convert.ToInt16(Trim(splitString(1)))
				ElseIf File.Contains("EBLTalk Swap mode: ") Then
					splitString = File.Split(New Char() {":"c})
					DI.EBLTalkSwapMode = Convert.ToInt16(Trim(splitString(1)))
				ElseIf File.Contains("Serial RS232 1 Baud: ") Then
					' Baud and parity values are parsed as Int16, so each must lie between -32768
					' and 32767, or OverflowException ends the import.
					splitString = File.Split(New Char() {":"c})
					DI.RS232Port1Baud = Convert.ToInt16(Trim(splitString(1)))
				ElseIf File.Contains("Serial RS232 1 Parity: ") Then
					splitString = File.Split(New Char() {":"c})
					DI.RS232Port1Parity = Convert.ToInt16(Trim(splitString(1)))
				ElseIf File.Contains("Serial RS232 2 Baud: ") Then
					splitString = File.Split(New Char() {":"c})
					DI.RS232Port2Baud = Convert.ToInt16(Trim(splitString(1)))
				ElseIf File.Contains("Serial RS232 2 Parity: ") Then
					splitString = File.Split(New Char() {":"c})
					DI.RS232Port2Parity = Convert.ToInt16(Trim(splitString(1)))
				ElseIf File.Contains("Serial Com Baud: ") Then
					splitString = File.Split(New Char() {":"c})
					DI.ComPortBaud = Convert.ToInt16(Trim(splitString(1)))
				ElseIf File.Contains("Serial Com Parity: ") Then
					splitString = File.Split(New Char() {":"c})
					DI.ComPortParity = Convert.ToInt16(Trim(splitString(1)))
				End If

				' Pin lines and the pin bit masks are handled only when the product reports at
				' least one pin.
				If Features.number_of_pins > 0 Then
					' A pin line reads "PinN: FORMAT: ...", with N 1-based, so "Pin3" fills index
					' 2. The second field selects the protocol, and the meaning of the later
					' fields depends on Features.UsesCombinedAlarms.
					If (File.StartsWith("Pin")) Then
						splitString = File.Split(New Char() {":"c})
						' CInt returns an Integer that is narrowed into the Int16 j; a number that
						' is not numeric throws and ends the import.
						j = CInt(Trim(splitString(0).Replace("Pin", ""))) - 1
						If Features.UsesCombinedAlarms = True Then
							' Combined mode packs alarm and restore into one AlarmMessage entry.
							' For FF, "Pin3: FF: Alarm/Restore: Invert = True" enables pin index 2
							' and stores 3. Alarm/Restore gives 1 or 3 and Open/Close gives 2 or
							' 4, for Invert False and True. Disabled gives 0 and disables the pin.
							Select Case Trim(splitString(1))
								Case "FF"
									DI.AlarmFormat(j) = ClsDeviceInfo.AlarmProtocols.FF
									If splitString(2).Contains("Alarm/Restore") Then
										DI.PinEnabled(j) = True
										If splitString(3).Contains("Invert = False") Then
											DI.AlarmMessage(j) = 1
										ElseIf splitString(3).Contains("Invert = True") Then
											DI.AlarmMessage(j) = 3
										End If
									ElseIf splitString(2).Contains("Open/Close") Then
										DI.PinEnabled(j) = True
										If splitString(3).Contains("Invert = False") Then
											DI.AlarmMessage(j) = 2
										ElseIf splitString(3).Contains("Invert = True") Then
											DI.AlarmMessage(j) = 4
										End If
									ElseIf splitString(2).Contains("Disabled") Then
										DI.AlarmMessage(j) = 0
										DI.PinEnabled(j) = False
									End If
								' The two values are joined with an underscore: fields "a = X" and
								' "b = Y" give "X_Y". Only the text after each '=' is kept; the
								' name before it is not checked.
								Case "SIA"
									DI.AlarmFormat(j) = ClsDeviceInfo.AlarmProtocols.SIA
									splitString2 = splitString(2).Split(New Char() {"="c})
									StringtoConvert = Trim(splitString2(1))
									splitString2 = splitString(3).Split(New Char() {"="c})
									StringtoConvert += "_" & Trim(splitString2(1))
									DI.AlarmMessage(j) = StringtoConvert
								' In combined mode an SMS pin carries a call number and a single
								' message, with no separate restore text.
								Case "SMS"
									DI.AlarmFormat(j) = ClsDeviceInfo.AlarmProtocols.SMS
									splitString2 = splitString(2).Split(New Char() {"="c})
									DI.AlarmCallNumber(j) = Trim(splitString2(1))
									splitString2 = splitString(3).Split(New Char() {"="c})
									DI.AlarmMessage(j) = Trim(splitString2(1))
								' Three values are concatenated, and the fourth field chooses a
								' prefix. With values A, B, C and flag True the result is "~3ABC";
								' with False it is "~1ABC"; any other text adds no prefix. Six
								' colon-separated parts are required.
								Case "CID"
									DI.AlarmFormat(j) = ClsDeviceInfo.AlarmProtocols.CID
									splitString2 = splitString(2).Split(New Char() {"="c})
									StringtoConvert = Trim(splitString2(1))
									splitString2 = splitString(3).Split(New Char() {"="c})
									StringtoConvert += Trim(splitString2(1))
									splitString2 = splitString(4).Split(New Char() {"="c})
									StringtoConvert += Trim(splitString2(1))
									splitString2 = splitString(5).Split(New Char() {"="c})
									If Trim(splitString2(1)) = "True" Then
										StringtoConvert = "~3" & StringtoConvert
									ElseIf Trim(splitString2(1)) = "False" Then
										StringtoConvert = "~1" & StringtoConvert
									End If
									DI.AlarmMessage(j) = StringtoConvert
								' An option line shares the Pin prefix. Its value is the third
								' field, converted with CInt.
								Case "Pullup/down option"
									DI.PinPullUpDownOption(j) = CInt(Trim(splitString(2)))
							End Select

							' This test sees only lines that start with "Pin". The same line also
							' reaches the Tamper Monitors check after this branch, which repeats
							' the same assignments.
							If File.Contains("Tamper Monitors:") Then
								splitString = File.Split(New Char() {":"c})
								' CInt followed by narrowing to UShort means a value outside 0 to
								' 65535 throws OverflowException.
								Dim temp As UShort = CInt(Trim(splitString(1)))
								DI.PinTamperResult = temp
								' Bit i of the mask sets pin i. A value of 5, binary 101, marks
								' pins 0 and 2 and clears every other pin up to number_of_pins -
								' 1.
								For i = 0 To Features.number_of_pins - 1
									If (temp And (2 ^ i)) = 2 ^ i Then
										DI.PinTamperMonitor(i) = True
									Else
										DI.PinTamperMonitor(i) = False
									End If
								Next
							ElseIf File.Contains("Inputs Enabled:") Then
								splitString = File.Split(New Char() {":"c})
								DI.PinEnables = Trim(splitString(1))
							End If
						Else
							' In separate mode, restore text goes into RestoreMessage. FF takes
							' only Alarm/Restore as 1 or Open/Close as 2, with no Invert or
							' Disabled handling, and any other text leaves AlarmMessage unchanged.
							Select Case Trim(splitString(1))
								Case "FF"
									DI.AlarmFormat(j) = ClsDeviceInfo.AlarmProtocols.FF
									If splitString(2).Contains("Alarm/Restore") Then
										DI.AlarmMessage(j) = 1
									ElseIf splitString(2).Contains("Open/Close") Then
										DI.AlarmMessage(j) = 2
									End If
								' The SIA alarm and restore codes are stored in separate arrays
								' instead of being joined with an underscore.
								Case "SIA"
									DI.AlarmFormat(j) = ClsDeviceInfo.AlarmProtocols.SIA
									splitString2 = splitString(2).Split(New Char() {"="c})
									StringtoConvert = Trim(splitString2(1))
									DI.AlarmMessage(j) = StringtoConvert
									splitString2 = splitString(3).Split(New Char() {"="c})
									StringtoConvert = Trim(splitString2(1))
									DI.RestoreMessage(j) = StringtoConvert
								' An SMS pin here needs five parts: format, call number, alarm
								' text and restore text after the label.
								Case "SMS"
									DI.AlarmFormat(j) = ClsDeviceInfo.AlarmProtocols.SMS
									splitString2 = splitString(2).Split(New Char() {"="c})
									DI.AlarmCallNumber(j) = Trim(splitString2(1))
									splitString2 = splitString(3).Split(New Char() {"="c})
									DI.AlarmMessage(j) = Trim(splitString2(1))
									splitString2 = splitString(4).Split(New Char() {"="c})
									DI.RestoreMessage(j) = Trim(splitString2(1))
								' Three values are concatenated with no prefix, so five
								' colon-separated parts are required.
								Case "CID"
									DI.AlarmFormat(j) = ClsDeviceInfo.AlarmProtocols.CID
									splitString2 = splitString(2).Split(New Char() {"="c})
									StringtoConvert = Trim(splitString2(1))
									splitString2 = splitString(3).Split(New Char() {"="c})
									StringtoConvert += Trim(splitString2(1))
									splitString2 = splitString(4).Split(New Char() {"="c})
									StringtoConvert += Trim(splitString2(1))
									DI.AlarmMessage(j) = StringtoConvert
								Case "Pullup/down option"
									DI.PinPullUpDownOption(j) = CInt(Trim(splitString(2)))
							End Select
						End If
					End If
					' This mask runs for every line whether or not it starts with "Pin": "Input
					' Inverts: 6", binary 110, inverts pins 1 and 2 and clears the others.
					If File.Contains("Input Inverts:") Then
						splitString = File.Split(New Char() {":"c})
						Dim temp As UShort = CInt(Trim(splitString(1)))
						For i = 0 To Features.number_of_pins - 1
							If (temp And (2 ^ i)) = 2 ^ i Then
								DI.PinInvert(i) = True
							Else
								DI.PinInvert(i) = False
							End If
						Next
					ElseIf File.Contains("Tamper Monitors:") Then
						splitString = File.Split(New Char() {":"c})
						Dim temp As UShort = CInt(Trim(splitString(1)))
						DI.PinTamperResult = temp
						For i = 0 To Features.number_of_pins - 1
							If (temp And (2 ^ i)) = 2 ^ i Then
								DI.PinTamperMonitor(i) = True
							Else
								DI.PinTamperMonitor(i) = False
							End If
						Next
					ElseIf File.Contains("Alarm Message Enableds:") Then
						splitString = File.Split(New Char() {":"c})
						Dim temp As UShort = CInt(Trim(splitString(1)))
						For i = 0 To Features.number_of_pins - 1
							If (temp And (2 ^ i)) = 2 ^ i Then
								DI.AlarmMessageEnabled(i) = True
							Else
								DI.AlarmMessageEnabled(i) = False
							End If
						Next
					ElseIf File.Contains("Inputs Enabled:") Then
						splitString = File.Split(New Char() {":"c})
						' The enable value is kept as trimmed text and is not expanded into a
						' per-pin array here.
						DI.PinEnables = Trim(splitString(1))
					End If
				End If

				' Most labels in this chain carry no colon, so any line containing the name
				' anywhere matches. The value is still the text after the first colon.
				If File.Contains("Alarm Overide Enable:") Then
					splitString = File.Split(New Char() {":"c})
					DI.AlarmOveride = Trim(splitString(1))
				ElseIf File.Contains("Regular Test Alarm Period:") Then
					splitString = File.Split(New Char() {":"c})
					' Parsed as Int16, so the period must fit in -32768 to 32767.
					DI.RegularTestAlarmPeriod = Convert.ToInt16(splitString(1))
				ElseIf File.Contains("Incert 2+/3 Mode: ") Then
					splitString = File.Split(New Char() {":"c})
					DI.Incert23Mode = Trim(splitString(1))
				ElseIf File.Contains("SIA Add Timestamp: ") Then
					splitString = File.Split(New Char() {":"c})
					DI.AddSiaTimeStamp = Trim(splitString(1))
				ElseIf File.Contains("TamperInputAlarmMessage") Then
					splitString = File.Split(New Char() {":"c})
					DI.TamperAlarmMessage = Trim(splitString(1))
				ElseIf File.Contains("TamperInputRestoreMessage") Then
					splitString = File.Split(New Char() {":"c})
					DI.TamperRestoreMessage = Trim(splitString(1))
				ElseIf File.Contains("TamperInputMessageEnabled") Then
					splitString = File.Split(New Char() {":"c})
					DI.TamperMessageEnabled = Trim(splitString(1))
				ElseIf File.Contains("PowerAlarmMessage") Then
					splitString = File.Split(New Char() {":"c})
					DI.PowerAlarmMessage = Trim(splitString(1))
				ElseIf File.Contains("PowerRestoreMessage") Then
					splitString = File.Split(New Char() {":"c})
					DI.PowerRestoreMessage = Trim(splitString(1))
				ElseIf File.Contains("PowerMessageEnabled") Then
					splitString = File.Split(New Char() {":"c})
					DI.PowerMessageEnabled = Trim(splitString(1))
				ElseIf File.Contains("BatteryAlarmMessage") Then
					splitString = File.Split(New Char() {":"c})
					DI.BatteryAlarmMessage = Trim(splitString(1))
				ElseIf File.Contains("BatteryRestoreMessage") Then
					splitString = File.Split(New Char() {":"c})
					DI.BatteryRestoreMessage = Trim(splitString(1))
				ElseIf File.Contains("BatteryMessageEnabled") Then
					splitString = File.Split(New Char() {":"c})
					DI.BatteryMessageEnabled = Trim(splitString(1))
				ElseIf File.Contains("EthernetConnectionAlarmMessage") Then
					splitString = File.Split(New Char() {":"c})
					DI.EthernetConnectionAlarmMessage = Trim(splitString(1))
				ElseIf File.Contains("EthernetConnectionRestoreMessage") Then
					splitString = File.Split(New Char() {":"c})
					DI.EthernetConnectionRestoreMessage = Trim(splitString(1))
				ElseIf File.Contains("EthernetConnectionMessageEnabled") Then
					splitString = File.Split(New Char() {":"c})
					DI.EthernetConnectionMessageEnabled = Trim(splitString(1))
				ElseIf File.Contains("CellularRegistrationAlarmMessage") Then
					splitString = File.Split(New Char() {":"c})
					DI.CellularRegistrationAlarmMessage = Trim(splitString(1))
				ElseIf File.Contains("CellularRegistrationRestoreMessage") Then
					splitString = File.Split(New Char() {":"c})
					DI.CellularRegistrationRestoreMessage = Trim(splitString(1))
				ElseIf File.Contains("CellularRegistrationMessageEnabled") Then
					splitString = File.Split(New Char() {":"c})
					DI.CellularRegistrationMessageEnabled = Trim(splitString(1))
				ElseIf File.Contains("WifiConnectionAlarmMessage") Then
					splitString = File.Split(New Char() {":"c})
					DI.WifiConnectionAlarmMessage = Trim(splitString(1))
				ElseIf File.Contains("WifiConnectionRestoreMessage") Then
					splitString = File.Split(New Char() {":"c})
					DI.WifiConnectionRestoreMessage = Trim(splitString(1))
				ElseIf File.Contains("WifiConnectionMessageEnabled") Then
					splitString = File.Split(New Char() {":"c})
					DI.WifiConnectionMessageEnabled = Trim(splitString(1))
				ElseIf File.Contains("DialPortFaultAlarmMessage") Then
					splitString = File.Split(New Char() {":"c})
					DI.DialPortFaultAlarmMessage = Trim(splitString(1))
				ElseIf File.Contains("DialPortFaultRestoreMessage") Then
					splitString = File.Split(New Char() {":"c})
					DI.DialPortFaultRestoreMessage = Trim(splitString(1))
				ElseIf File.Contains("DialPortFaultMessageEnabled") Then
					splitString = File.Split(New Char() {":"c})
					DI.DialPortFaultMessageEnabled = Trim(splitString(1))
				ElseIf File.Contains("RS2321ConnectionAlarmMessage") Then
					splitString = File.Split(New Char() {":"c})
					DI.RS2321ConnectionAlarmMessage = Trim(splitString(1))
				ElseIf File.Contains("RS2321ConnectiontRestoreMessage") Then
					splitString = File.Split(New Char() {":"c})
					DI.RS2321ConnectionRestoreMessage = Trim(splitString(1))
				ElseIf File.Contains("RS2321ConnectionMessageEnabled") Then
					splitString = File.Split(New Char() {":"c})
					DI.RS2321ConnectionMessageEnabled = Trim(splitString(1))
				ElseIf File.Contains("RS2322ConnectionAlarmMessage") Then
					splitString = File.Split(New Char() {":"c})
					DI.RS2322ConnectionAlarmMessage = Trim(splitString(1))
				ElseIf File.Contains("RS2322ConnectiontRestoreMessage") Then
					splitString = File.Split(New Char() {":"c})
					DI.RS2322ConnectionRestoreMessage = Trim(splitString(1))
				ElseIf File.Contains("RS2322ConnectionMessageEnabled") Then
					splitString = File.Split(New Char() {":"c})
					DI.RS2322ConnectionMessageEnabled = Trim(splitString(1))
				ElseIf File.Contains("ComConnectionAlarmMessage") Then
					splitString = File.Split(New Char() {":"c})
					DI.ComConnectionAlarmMessage = Trim(splitString(1))
				ElseIf File.Contains("ComConnectiontRestoreMessage") Then
					splitString = File.Split(New Char() {":"c})
					DI.ComConnectionRestoreMessage = Trim(splitString(1))
				ElseIf File.Contains("ComConnectionMessageEnabled") Then
					splitString = File.Split(New Char() {":"c})
					DI.ComConnectionMessageEnabled = Trim(splitString(1))
				ElseIf File.Contains("RS485ConnectionAlarmMessage") Then
					splitString = File.Split(New Char() {":"c})
					DI.RS485ConnectionAlarmMessage = Trim(splitString(1))
				ElseIf File.Contains("RS485ConnectiontRestoreMessage") Then
					splitString = File.Split(New Char() {":"c})
					DI.RS485ConnectionRestoreMessage = Trim(splitString(1))
				ElseIf File.Contains("RS485ConnectionMessageEnabled") Then
					splitString = File.Split(New Char() {":"c})
					DI.RS485ConnectionMessageEnabled = Trim(splitString(1))
				End If
			Loop
			' Closing the reader also closes FS, so the Dispose calls that follow have no further
			' effect. The file is released before validation and the device updates begin.
			SR.Close()
			SR.Dispose()
			FS.Dispose()


			' DesiredDeviceInfo is replaced only here, after every line has been parsed; the
			' checks below then correct it in place.
			DesiredDeviceInfo = DI

			' A failing address is replaced by a fixed string of zeros. Every failing check writes
			' the same TextBoxIrisArcIP, so that box shows that some address failed, not which
			' one.
			If Not validation.ValidateIPConverttoNonDotted(DesiredDeviceInfo.ARCIP) Then
				DesiredDeviceInfo.ARCIP = "000000000000"
				TextBoxIrisArcIP.Text = "Invalid IP"
			End If


			' The DC-09 receiver addresses are checked even when SupportsDc09Transmitter is off,
			' in which case they hold the ClsDeviceInfo defaults.
			If Not validation.ValidateIPConverttoNonDotted(DesiredDeviceInfo.Dc09TxMainIPReceiverAddress) Then
				DesiredDeviceInfo.Dc09TxMainIPReceiverAddress = "000000000000"
				TextBoxIrisArcIP.Text = "Invalid IP"
			End If
			If Not validation.ValidateIPConverttoNonDotted(DesiredDeviceInfo.Dc09TxMainCellularReceiverAddress) Then
				DesiredDeviceInfo.Dc09TxMainCellularReceiverAddress = "000000000000"
				TextBoxIrisArcIP.Text = "Invalid IP"
			End If
			If Not validation.ValidateIPConverttoNonDotted(DesiredDeviceInfo.Dc09TxBackupIPReceiverAddress) Then
				DesiredDeviceInfo.Dc09TxBackupIPReceiverAddress = "000000000000"
				TextBoxIrisArcIP.Text = "Invalid IP"
			End If
			If Not validation.ValidateIPConverttoNonDotted(DesiredDeviceInfo.Dc09TxBackupCellularReceiverAddress) Then
				DesiredDeviceInfo.Dc09TxBackupCellularReceiverAddress = "000000000000"
				TextBoxIrisArcIP.Text = "Invalid IP"
			End If
			' The static Ethernet addresses are checked only without DHCP, matching the parse step
			' that skips them under DHCP.
			If Not DesiredDeviceInfo.EthernetDHCP Then
				If Not validation.ValidateIPConverttoNonDotted(DesiredDeviceInfo.UnitIP) Then
					DesiredDeviceInfo.UnitIP = "000000000000"
					TextBoxIrisArcIP.Text = "Invalid IP"
				End If
				If Not validation.ValidateIPConverttoNonDotted(DesiredDeviceInfo.SubnetMask) Then
					DesiredDeviceInfo.SubnetMask = "000000000000"
					TextBoxIrisArcIP.Text = "Invalid IP"
				End If
				If Not validation.ValidateIPConverttoNonDotted(DesiredDeviceInfo.GatewayIP) Then
					DesiredDeviceInfo.GatewayIP = "000000000000"
					TextBoxIrisArcIP.Text = "Invalid IP"
				End If
			End If
			' These are checked whatever HasEthernet2 and the incoming-address flags say, so
			' unread fields are validated at their defaults.
			If Not validation.ValidateIPConverttoNonDotted(DesiredDeviceInfo.UnitEth2IP) Then
				DesiredDeviceInfo.UnitEth2IP = "000000000000"
				TextBoxIrisArcIP.Text = "Invalid IP"
			End If
			If Not validation.ValidateIPConverttoNonDotted(DesiredDeviceInfo.Eth2ClientIP) Then
				DesiredDeviceInfo.Eth2ClientIP = "000000000000"
				TextBoxIrisArcIP.Text = "Invalid IP"
			End If
			If Not validation.ValidateIPConverttoNonDotted(DesiredDeviceInfo.IncomingTCP_1) Then
				DesiredDeviceInfo.IncomingTCP_1 = "000000000000"
				TextBoxIrisArcIP.Text = "Invalid IP"
			End If
			If Not validation.ValidateIPConverttoNonDotted(DesiredDeviceInfo.IncomingTCP_2) Then
				DesiredDeviceInfo.IncomingTCP_2 = "000000000000"
				TextBoxIrisArcIP.Text = "Invalid IP"
			End If
			If Not validation.ValidateIPConverttoNonDotted(DesiredDeviceInfo.IncomingTCP_3) Then
				DesiredDeviceInfo.IncomingTCP_3 = "000000000000"
				TextBoxIrisArcIP.Text = "Invalid IP"
			End If
			If Not validation.ValidateIPConverttoNonDotted(DesiredDeviceInfo.IncomingSubNet_1) Then
				DesiredDeviceInfo.IncomingSubNet_1 = "000000000000"
				TextBoxIrisArcIP.Text = "Invalid IP"
			End If
			If Not validation.ValidateIPConverttoNonDotted(DesiredDeviceInfo.IncomingSubNet_2) Then
				DesiredDeviceInfo.IncomingSubNet_2 = "000000000000"
				TextBoxIrisArcIP.Text = "Invalid IP"
			End If
			If Not validation.ValidateIPConverttoNonDotted(DesiredDeviceInfo.IncomingSubNet_3) Then
				DesiredDeviceInfo.IncomingSubNet_3 = "000000000000"
				TextBoxIrisArcIP.Text = "Invalid IP"
			End If

			' MsgBox is modal, so the updates below start only after the user dismisses it.
			Dim message As String = String.Empty
			message = "Load complete, downloading settings to Terminal."
			If Features.WiFi Then
				message = message & " Note - WiFi key will not be updated as not saved."
			End If
			MsgBox(message)

			' These run in this order once DesiredDeviceInfo holds the imported values. If one
			' throws, the later ones do not run, the Catch reports the error, and
			' DesiredDeviceInfo stays replaced.
			ImportServiceModeAndLanguage()
			UpdateConnectionData()
			UpdateDc09TxData()
			UpdatePanelInterfaceData()
			UpdateAlarmData()
			UpdatePinData()
			UpdatePSTNData()
			UpdateRelayData()
			UpdateMessagingData()
		Catch ex As Exception
			' Any failure, from opening the file to refreshing a page, is logged with empty
			' context text and shown to the user.
			If SR IsNot Nothing Then SR.Dispose()
			If FS IsNot Nothing Then FS.Dispose()
			log.ErrorLogging(ex, "")
			MsgBox("Import failed: " & ex.Message)
		End Try
	End Sub


#End Region
End Class
