''' <summary>
''' What is known of one unit: read from it, shown on the configuration pages, written back to it,
''' exported and imported. Arrays are sized for 16 pins, 7 relays and 4 messaging numbers.
''' </summary>
Public Class ClsDeviceInfo
    ''' <summary>
    ''' Stored per pin in AlarmFormat. A new ClsDeviceInfo has every entry at FF, the first member
    ''' and so value 0, while ButtonDefault_Click in FrmConfiguration fills all sixteen with SMS.
    ''' </summary>
    Public Enum AlarmProtocols
        FF
        SIA
        SMS
        CID
    End Enum

    ''' <summary>
    ''' NA is the only member and value 0, so ISDNMode would start at NA even without its
    ''' initializer; a factory default in FrmConfiguration sets it back to NA.
    ''' </summary>
    Public Enum ISDNModes
        NA
    End Enum

    ''' <summary>
    ''' Like ISDNModes, only NA exists, so FailRelays holds it from creation and again after a
    ''' factory default.
    ''' </summary>
    Public Enum FailRelayOptions
        NA
    End Enum

    ''' <summary>Nothing until the unit has identified itself.</summary>
    Public DiallerIdentification As String = Nothing
    Public ISDNMode As ISDNModes = ISDNModes.NA
    Public FailRelays As FailRelayOptions = FailRelayOptions.NA

    ''' <summary>
    ''' Text fields start as empty strings instead of Nothing, so members such as Length, Trim or
    ''' Contains can be called on them before the unit has supplied a value. ButtonDefault_Click in
    ''' FrmConfiguration sets a subset of them back to empty.
    ''' </summary>
    Public ARCIP As String = ""
    Public Account As String = ""
    Public AlternativeNtpPool As String = ""
    ''' <summary>
    ''' Alarm and restore texts come in pairs; most pairs have a Boolean further down with a
    ''' matching name ending in MessageEnabled.
    ''' </summary>
    Public BatteryAlarmMessage As String = ""
    Public BatteryRestoreMessage As String = ""
    Public CellularIp As String = ""
    Public CellularRegistrationAlarmMessage As String = ""
    Public CellularRegistrationRestoreMessage As String = ""
    Public ChangesetNumber As String = ""
    Public ComConnectionAlarmMessage As String = ""
    Public ComConnectionRestoreMessage As String = ""
    Public Dc09TxAccountPrefix As String = ""
    Public Dc09TxBackupCellularReceiverAddress As String = ""
    Public Dc09TxBackupIPReceiverAddress As String = ""
    Public Dc09TxCellularBackupChannelAlarmMessage As String = ""
    Public Dc09TxCellularBackupChannelRestoreMessage As String = ""
    Public Dc09TxCellularMainChannelAlarmMessage As String = ""
    Public Dc09TxCellularMainChannelRestoreMessage As String = ""
    Public Dc09TxEncryptionKey As String = ""
    Public Dc09TxIPBackupChannelAlarmMessage As String = ""
    Public Dc09TxIPBackupChannelRestoreMessage As String = ""
    Public Dc09TxIPMainChannelAlarmMessage As String = ""
    Public Dc09TxIPMainChannelRestoreMessage As String = ""
    Public Dc09TxMainCellularReceiverAddress As String = ""
    Public Dc09TxMainIPReceiverAddress As String = ""
    Public Dc09TxReceiverNumber As String = ""
    Public DialPortFaultAlarmMessage As String = ""
    Public DialPortFaultRestoreMessage As String = ""
    Public DiallerBuild As String = ""
    Public ESimICC As String = ""
    Public Eth2ClientIP As String = ""
    Public Ethernet2CellularBridgeIPAddress As String = ""
    Public Ethernet2Dc09EncryptionKey As String = ""
    Public EthernetConnectionAlarmMessage As String = ""
    Public EthernetConnectionRestoreMessage As String = ""
    Public FirmwareName As String = ""
    Public FirmwareVersion As String = ""
    Public GPRSAPN As String = ""
    Public GPRSPassword As String = ""
    Public GPRSUser As String = ""
    Public GatewayIP As String = ""
    Public ISDNMSNNumber As String = ""
    Public IncomingSubNet_1 As String = ""
    Public IncomingSubNet_2 As String = ""
    Public IncomingSubNet_3 As String = ""
    Public IncomingTCP_1 As String = ""
    Public IncomingTCP_2 As String = ""
    Public IncomingTCP_3 As String = ""
    Public MACAddress As String = ""
    Public MessagingAlarmCall As String = ""
    Public MessagingLineFail As String = ""
    Public MessagingLineRestore As String = ""
    Public PackagingName As String = ""
    ''' <summary>
    ''' CheckPassword sends this inside the AT%M2 command, and ButtonChangePassword_Click compares
    ''' the typed old password with it. It changes only after the unit answers OK to AT%M1, or when
    ''' a factory default sets it to the literal text 'factory default'.
    ''' </summary>
    Public PasswordCurrent As String = ""
    ''' <summary>
    ''' Receives the previous PasswordCurrent at the moment a password change is accepted.
    ''' </summary>
    Public PasswordOld As String = ""
    Public PlasticSimICC As String = ""
    Public PowerAlarmMessage As String = ""
    Public PowerRestoreMessage As String = ""
    Public RS2321ConnectionAlarmMessage As String = ""
    Public RS2321ConnectionRestoreMessage As String = ""
    Public RS2322ConnectionAlarmMessage As String = ""
    Public RS2322ConnectionRestoreMessage As String = ""
    Public RS485ConnectionAlarmMessage As String = ""
    Public RS485ConnectionRestoreMessage As String = ""
    Public RS485SystemID As String = ""
    Public SerialNumber As String = ""
    Public SimPin As String = ""
    Public SubnetMask As String = ""
    Public TamperAlarmMessage As String = ""
    Public TamperRestoreMessage As String = ""
    Public TelephoneAlarmsBackup As String = ""
    Public TelephoneAlarmsMain As String = ""
    Public TelephonePollingBackup As String = ""
    Public TelephonePollingMain As String = ""
    Public UnitEth2IP As String = ""
    Public UnitIP As String = ""
    Public WiFiGatewayIP As String = ""
    Public WiFiSubnetMask As String = ""
    Public WiFiUnitIP As String = ""
    Public WifiConnectionAlarmMessage As String = ""
    Public WifiConnectionRestoreMessage As String = ""
    Public WifiKey As String = ""
    Public WifiSSID As String = ""

    ''' <summary>
    ''' Booleans start False until read from the unit; a factory default in FrmConfiguration resets
    ''' only the four relay flags and AlarmOveride to False.
    ''' </summary>
    Public AddSiaTimeStamp As Boolean
    Public AlarmOveride As Boolean
    Public BatteryMessageEnabled As Boolean
    Public CellularRegistrationMessageEnabled As Boolean
    Public ComConnectionMessageEnabled As Boolean
    Public Dc09TxBackupCellularReceiverEnabled As Boolean
    Public Dc09TxBackupIPReceiverEnabled As Boolean
    Public Dc09TxCellularBackupChannelStateMessageEnabled As Boolean
    Public Dc09TxCellularMainChannelStateMessageEnabled As Boolean
    Public Dc09TxIPBackupChannelStateMessageEnabled As Boolean
    Public Dc09TxIPMainChannelStateMessageEnabled As Boolean
    Public DialEnableRingtone As Boolean
    Public DialPortFaultMessageEnabled As Boolean
    Public DialReportPollFail As Boolean
    Public DialTamperMonitor As Boolean
    Public EnableEth As Boolean
    Public EnableGPRS As Boolean
    Public EnablePSTN As Boolean
    Public EnableWifi As Boolean
    Public Eth2Dhcp As Boolean
    Public EthRelay As Boolean
    Public EthernetConnectionMessageEnabled As Boolean
    Public EthernetDHCP As Boolean
    Public GPRSRoaming As Boolean
    Public GSMRelay As Boolean
    Public ISDNRelay As Boolean
    Public Incert23Mode As Boolean
    Public PSTNRelay As Boolean
    ''' <summary>
    ''' CheckPassword sets this True when the unit answers OK to the password command and False when
    ''' it answers ERROR; any other outcome leaves it as it was.
    ''' </summary>
    Public PasswordOK As Boolean
    Public PowerMessageEnabled As Boolean
    Public RS2321ConnectionMessageEnabled As Boolean
    Public RS2322ConnectionMessageEnabled As Boolean
    Public RS485ConnectionMessageEnabled As Boolean
    Public SerialReportPollFail As Boolean
    Public SerialTamperMonitor As Boolean
    Public TamperInput As Boolean
    Public TamperMessageEnabled As Boolean
    Public WiFiDHCP As Boolean
    Public WifiConnected As Boolean
    Public WifiConnectionMessageEnabled As Boolean

    ''' <summary>
    ''' Integers start at 0. The factory default resets only RelayStatus, RelaySettings and
    ''' PinTamperResult to 0 and leaves the rest as read.
    ''' </summary>
    Public AlarmTxProtocol As Integer
    Public ComPortBaud As Integer
    Public ComPortEmulationMode As Integer
    Public ComPortParity As Integer
    Public CurrentSim As Integer
    Public Dc09TxBackgroundPollingPeriod As Integer
    Public Dc09TxBackgroundReportingDelay As Integer
    Public Dc09TxBackupCellularReceiverTcpPort As Integer
    Public Dc09TxBackupIPReceiverTcpPort As Integer
    Public Dc09TxEncryption As Integer
    Public Dc09TxMainCellularReceiverTcpPort As Integer
    Public Dc09TxMainIPReceiverTcpPort As Integer
    Public Dc09TxPrimaryPollingPeriod As Integer
    Public Dc09TxPrimaryReportingDelay As Integer
    Public DialPortDialTone As Integer
    Public DialPortRouting As Integer
    Public DialRingCadence As Integer
    Public DialStat As Integer
    Public EBLTalkSwapMode As Integer
    Public EsmiSiaMode As Integer
    Public EspaSiaMode As Integer
    Public EspaTefMode As Integer
    Public Eth2IPMode As Integer
    Public EthFaultRelay As Integer
    Public EthStat As Integer
    Public Ethernet2Dc09Encryption As Integer
    Public Ethernet2Dc09IpPort As Integer
    Public Ethernet2Dc09PollingPeriod As Integer
    Public Ethernet2EmulationMode As Integer
    Public Ethernet2RemoteAccess As Integer
    Public ExtraFeatures As Integer
    Public FTCFaultRelay As Integer
    Public GPRSStat As Integer
    Public GPRSTechnologyRequired As Integer
    Public GSMCSQ As Integer
    Public GeneralFaultRelay As Integer
    Public ISDNStat As Integer
    Public IncomingUDLPort As Integer
    Public Language As Integer
    Public PSTNFaultRelay As Integer
    Public PSTNStat As Integer
    Public Paths As Integer
    Public PinEnables As Integer
    Public PinTamperResult As Integer
    Public PinStatus As Integer
    Public PollFaultRelay As Integer
    Public PollStat As Integer
    Public RS232Port1Baud As Integer
    Public RS232Port1EmulationMode As Integer
    Public RS232Port1Parity As Integer
    Public RS232Port2Baud As Integer
    Public RS232Port2EmulationMode As Integer
    Public RS232Port2Parity As Integer
    Public RS485EmulationMode As Integer
    Public RS485PortMode As Integer
    Public RegularTestAlarmPeriod As Integer
    Public RelayInverts As Integer
    Public RelaySettings As Integer
    Public RelayStatus As Integer
    ''' <summary>
    ''' Holds whichever ClsDiallerFeatures SERVICE_MODE constant ButtonServiceModeContinue_Click
    ''' last put into AT%I98, set before the unit's reply is seen.
    ''' </summary>
    Public ServiceMode As Integer
    Public TamperStat As Integer
    Public TelephoneAudio As Integer
    Public TelephonePollPeriod As Integer
    Public TelephoneTestAlarmPeriod As Integer
    Public TelephoneToneDetect As Integer
    Public TerminalToolboxCompatibilityVersion As Integer
    Public UMTSFaultRelay As Integer
    Public WifiFaultRelay As Integer
    Public WifiSignal As Integer

    ''' <summary>
    ''' VB gives the upper bound, so (15) makes 16 entries indexed 0 to 15, one per pin. Elements
    ''' start at their type's default: FF here, Nothing in the String arrays, False and 0 in the
    ''' others.
    ''' </summary>
    Public AlarmFormat(15) As AlarmProtocols
    ''' <summary>
    ''' Entries of the String arrays are Nothing, not the empty string used by the scalar text
    ''' fields, so test for Nothing before calling members on an entry.
    ''' </summary>
    Public AlarmCallNumber(15) As String
    Public AlarmMessage(15) As String
    Public RestoreMessage(15) As String
    Public PinEnabled(15) As Boolean
    Public PinInvert(15) As Boolean
    Public PinTamperMonitor(15) As Boolean
    Public AlarmMessageEnabled(15) As Boolean
    Public PinPullUpDownOption(15) As Integer
    ''' <summary>
    ''' (6) gives 7 relay entries, indexed 0 to 6.
    ''' </summary>
    Public RelayCallNumber(6) As String
    Public RelayActivation(6) As String
    Public RelayDeactivation(6) As String
    Public RelayFunction(6) As Integer
    Public RelayFollowerPinRelay(6) As Integer
    Public RelayFollowerOpenDelayRelay(6) As Integer
    Public RelayFollowerOpenDelayUnitsRelay(6) As Integer
    Public RelayFollowerCloseDelayRelay(6) As Integer
    Public RelayFollowerCloseDelayUnitsRelay(6) As Integer
    Public RelayFollowerInvertRelay(6) As Boolean
    ''' <summary>
    ''' (3) gives 4 messaging numbers, indexed 0 to 3.
    ''' </summary>
    Public MessagingLineFailNumber(3) As String
    Public MessagingAlarmCallNumber(3) As String

    ''' <summary>
    ''' A copy with arrays of its own, so that changing the copy leaves this one as it is.
    ''' </summary>
    Public Function Copy() As ClsDeviceInfo
        ' MemberwiseClone copies every field, but the array fields would still point at this
        ' object's arrays, so the loop below replaces them.
        Dim result As ClsDeviceInfo = DirectCast(MemberwiseClone(), ClsDeviceInfo)
        ' GetFields with no flags returns the public fields, and every array field of this class
        ' is public, so no array stays shared.
        For Each field As Reflection.FieldInfo In GetType(ClsDeviceInfo).GetFields()
            ' Array.Clone is shallow, yet the elements are enums, Booleans, Integers and Strings;
            ' strings cannot be changed in place, so editing the copy's entries never shows up in
            ' this object.
            If field.FieldType.IsArray Then field.SetValue(result, DirectCast(field.GetValue(Me), Array).Clone())
        Next
        ' All other fields are value types or strings, so the returned object shares no changeable
        ' state with this one.
        Return result
    End Function
End Class
