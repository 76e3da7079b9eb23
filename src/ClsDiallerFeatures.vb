''' <summary>
''' Works out, once at construction, which interfaces, ports, relays and configuration options a
''' dialler supports, using its model string and its firmware version string. The constructor first
''' reduces the model text to a short ModelType token through an ordered chain of substring tests.
''' It then runs several Select Case blocks on that token to set network interfaces, pin and relay
''' counts, relay masks and serial ports. Firmware thresholds checked with
''' VersionGreaterThanOrEqualTo then switch on newer features, and some of these read flags the
''' model blocks set, so the blocks must stay in this order. Callers read the Protected Friend flags
''' afterwards, and the Public Shared values hold numeric codes for service, Eth2, SIM, serial and
''' alarm transmission modes.
''' </summary>
Public Class ClsDiallerFeatures

#Region "Dialler Features"

    'IRIS-4
    Protected Friend DisplayNetworkInterfaces As Boolean
    ''' <summary>
    ''' These interface flags are set by the first model Select Case, and later steps read them. For
    ''' example, GPRS must be True before the Eth2 cellular bridge and routed modes can be turned
    ''' on.
    ''' </summary>
    Protected Friend Ethernet As Boolean = False
    Protected Friend GPRS As Boolean = False
    Protected Friend ISDN As Boolean = False
    Protected Friend PSTN As Boolean = False
    Protected Friend WiFi As Boolean = False
    ''' <summary>
    ''' Set per model by the constructor: 0 for the 74xx families and 800, 16 for 4xx tokens and for
    ''' any unrecognised or empty ModelType.
    ''' </summary>
    Protected Friend number_of_pins As Short = 0
    Protected Friend fixed_message_pins As New List(Of Short)
    Protected Friend fixed_messages_SIA As New Dictionary(Of Short, String)
    Protected Friend fixed_messages_CID As New Dictionary(Of Short, String)
    ''' <summary>
    ''' The constructor fills this with "None" followed by one "Relay n" entry per relay, so it ends
    ''' up with number_of_Relays + 1 entries. With zero relays it holds only "None".
    ''' </summary>
    Protected Friend RelayChoices As New List(Of String)
    Protected Friend number_of_Relays As Short = 0
    ''' <summary>
    ''' The defaults give each transmission interface its own bit (ETH 8, GSM 4, PSTN 2, ISDN 1).
    ''' The constructor replaces a mask with &amp;HFF where the comments mark that interface as not
    ''' present on the model.
    ''' </summary>
    Protected Friend RELAY_MASK_ETH As Byte = &H8
    Protected Friend RELAY_MASK_GSM As Byte = &H4
    Protected Friend RELAY_MASK_PSTN As Byte = &H2
    Protected Friend RELAY_MASK_ISDN As Byte = &H1
    ''' <summary>
    ''' All port flags start False, and only the serial Select Case (plus the 640ARX override) turns
    ''' them on or off. A case that does not assign a flag leaves it at its default.
    ''' </summary>
    Protected Friend HasDialPort As Boolean = False
    Protected Friend HasComPort As Boolean = False
    Protected Friend HasRS485Port As Boolean = False
    Protected Friend HasRS232Port1 As Boolean = False
    Protected Friend HasRS232Port2 As Boolean = False
    Protected Friend HasFullDteDceMode As Boolean = False
    Protected Friend HasEthernet2 As Boolean = False
    Protected Friend HasEthernet2CellularBridgeMode As Boolean = False
    Protected Friend HasEthernet2CellularRoutedMode As Boolean = False
    Protected Friend HasEthernet2Emulations As Boolean = False
    Protected Friend HasHighResScreen As Boolean = False
    ''' <summary>
    ''' Set only by the IRIS-4, HON, Edge and TDA -4 parsing branches. It picks the 4.2.1 threshold
    ''' for the regular test alarm and gates the FTC fault relay and relay inverts.
    ''' </summary>
    Protected Friend IsIris4 As Boolean = False
    Protected Friend HasPSTNTestAlarm = False
    Protected Friend HasRegularTestAlarm As Boolean = False
    Protected Friend HasGeneralFaultRelay As Boolean = False
    Protected Friend HasFTCFaultRelay As Boolean = False
    Protected Friend HasRelayInverts As Boolean = False
    Protected Friend HasRelayFollowers As Boolean = False
    Protected Friend HasRelayFunction As Boolean = False
    Protected Friend HasCellularMode As Boolean = False
    Protected Friend HasKeyDefault As Boolean = False
    Protected Friend HasProtec As Boolean = False
    Protected Friend HasEsmi As Boolean = False
    Protected Friend HasEblTalk As Boolean = False
    Protected Friend HasCtec As Boolean = False
    Protected Friend HasExtendedCellularModes As Boolean = False
    Protected Friend HasEsim As Boolean = False
    Protected Friend HasChangesetNumber As Boolean = False
    Protected Friend HasSerial2Baud1200 As Boolean = False
    Protected Friend HasPinPullUpDownOption = False
    Protected Friend HasConfigurableDeviceTamperAlarmMessage = False
    Protected Friend HasPowerFailAlarm = False
    Protected Friend HasExtraFeatures = False
    Protected Friend HasBatteryAlarm = False
    Protected Friend Has3Gand4G = False
    Protected Friend SmsDisabled = False
    Protected Friend CellularModeAutoOnly = False
    ''' <summary>
    ''' Starts True and is the only flag here that a firmware threshold switches from True to False,
    ''' at 4.19.0.
    ''' </summary>
    Protected Friend UsesCombinedAlarms = True
    Protected Friend ReportsPlasticSimIcc = False
    Protected Friend SupportsSerialPortsDisabled = False
    Protected Friend SupportsFirePanelProtocolsOnSerialOne = False
    Protected Friend SupportsEspaTEFMode = False
    Protected Friend SupportsSiaTimestamp = False
    Protected Friend SupportsVanderbiltSpcPanel = False
    Protected Friend SupportsDc09Receiver = False
    Protected Friend SupportsPanelSpecificEth2Modes = False
    Protected Friend SupportsIncomingTCPSubnet = False
    Protected Friend SupportsDc09Transmitter = False
    Protected Friend SupportsIncomingIpAddresses = False
    ''' <summary>
    ''' Set for the 4xx tokens and also for 360 and VS5xxx. It gates Protec, ESMI, EBL Talk, CTEC
    ''' and full DTE/DCE mode in the version checks.
    ''' </summary>
    Protected Friend Is4xx As Boolean = False
    ''' <summary>
    ''' Each parsing branch sets either IsTouchNG or IsTouch, never both, and the final Else branch
    ''' sets neither.
    ''' </summary>
    Protected Friend IsTouch As Boolean = False
    Protected Friend IsTouchNG As Boolean = False 'Touch units without a NG suffix have a clear buffer button and other hardware differences
    Protected Friend Is74xx As Boolean = False
    Protected Friend Is14xx As Boolean = False
    Protected Friend IsRenvetec As Boolean = False
    'Touch Nx
    Protected Friend ServiceMode As Boolean = False
    ''' <summary>
    ''' Turned on only for the 600 family, UTC100 and the GT families in the serial Select Case.
    ''' </summary>
    Protected Friend SurpessDiagShutdown As Boolean = False
    'COM XXXX type: COM 560, COM 260 ...
    Protected Friend ModelType As String = ""
    'Service Mode
    Public Shared SERVICE_MODE_NONE As Byte = &H0
    Public Shared SERVICE_MODE_IRIS_STANDARD As Byte = &H1
    Public Shared SERVICE_MODE_TELRATIX_CONNECT As Byte = &H2
    Public Shared SERVICE_MODE_LINK_SIM As Byte = &H3
    Public Shared SERVICE_MODE_TELRATIX_CONNECT_MQTT As Byte = &H4
    Public Shared SERVICE_MODE_IRIS_ESIM As Byte = &H5

    'ETH2 remote access mode
    Public Shared ETH2_REMOTE_ACCESS_ETH1_BRIDGE = 0
    Public Shared ETH2_REMOTE_ACCESS_CELLULAR_BRIDGE = 5
    Public Shared ETH2_REMOTE_ACCESS_CELLULAR_ROUTED = 6
    Public Shared ETH2_REMOTE_ACCESS_DC09_RECEIVER = 7 'De facto "mode," but configured on Eth2 Services page in GUI
    Public Shared ETH2_REMOTE_ACCESS_VANDERBILT_SPC = 8 'De facto "mode," but configured on Eth2 Services page in GUI

    'Eth2 emulations
    Public Shared ETH2_EMULATION_MODE_NONE = 0
    Public Shared ETH2_EMULATION_MODE_VANDERBILT_SPC = 1
    Public Shared ETH2_EMULATION_MODE_DC09_RECEIVER = 2

    'ESIM
    Public Shared CURRENT_SIM_NONE = 0
    Public Shared CURRENT_SIM_PLASTIC = 1
    Public Shared CURRENT_SIM_ESIM = 2

    'Serial 1
    Public Shared SERIAL_1_MODE_IRIS_API = 0
    Public Shared SERIAL_1_MODE_DSC_INFRANET = 1
    Public Shared SERIAL_1_MODE_HHL_FIRE = 2
    Public Shared SERIAL_1_MODE_NOTIFIER = 8
    Public Shared SERIAL_1_MODE_ESPA = 10
    Public Shared SERIAL_1_MODE_HHL = 11
    Public Shared SERIAL_1_MODE_HHL_PLUS = 12
    Public Shared SERIAL_1_MODE_FULL_DCE = 13
    Public Shared SERIAL_1_MODE_FULL_DTE = 14
    Public Shared SERIAL_1_MODE_GE_ATS = 15
    Public Shared SERIAL_1_MODE_PROTEC = 16
    Public Shared SERIAL_1_MODE_EBLTALK = 17
    Public Shared SERIAL_1_MODE_CTEC = 18
    Public Shared SERIAL_1_MODE_DISABLED = 19

    'Serial 2
    Public Shared SERIAL_2_MODE_IRIS_API = 0
    Public Shared SERIAL_2_MODE_ESPA = 10
    Public Shared SERIAL_2_MODE_DSC_INFRANET = 1
    Public Shared SERIAL_2_MODE_HHL = 11
    Public Shared SERIAL_2_MODE_HHL_PLUS = 12
    Public Shared SERIAL_2_MODE_HHL_FIRE = 13
    Public Shared SERIAL_2_MODE_NOTIFIER = 15
    Public Shared SERIAL_2_MODE_PROTEC = 16
    Public Shared SERIAL_2_MODE_EBLTALK = 17
    Public Shared SERIAL_2_MODE_CTEC = 18
    Public Shared SERIAL_2_MODE_DISABLED = 19

    'IRIS Com
    Public Shared SERIAL_COM_MODE_IRIS_API = 0
    Public Shared SERIAL_COM_MODE_EATON_ION = 7
    Public Shared SERIAL_COM_MODE_TEXECOM = 8
    Public Shared SERIAL_COM_MODE_DISABLED = 19

    ''' <summary>
    ''' Two codes for the alarm transmission protocol: 0 for IRIS and 1 for DC09.
    ''' </summary>
    Public Shared ALARM_TRANSMISSION_PROTOCOL_IRIS = 0
    Public Shared ALARM_TRANSMISSION_PROTOCOL_DC09 = 1

#End Region

    ''' <summary>
    ''' Sets every flag in one pass, with no other method needed first. If model parsing throws,
    ''' ModelType becomes "" and the default cases apply. If a later step throws, the error is
    ''' logged and the flags keep whatever values were set up to that point.
    ''' </summary>
    Public Sub New(ByVal Model As String, ByVal FirmwareVersion As String)
        Try
            Dim strSplit() As String
            'NB: Models earlier than "COM 220" are considered legacy models

            Try
                ' Branch order matters because the tests use substrings. IRIS-4 models with Edge
                ' in their name are sent on to the Edge branches below. In every branch the split
                ' happens before the flags are set, so a missing token leaves IsTouchNG and
                ' IsIris4 False.
                If Model.Contains("IRIS-4") And Not (Model.Contains("Edge") Or Model.Contains("EDGE")) Then
                    ' The model is split on single spaces and the token after the first word is
                    ' used. For example, "IRIS-4 440" gives "440".
                    strSplit = Model.Split(Convert.ToChar(" "))
                    ModelType = strSplit(1)
                    IsTouchNG = True
                    HasChangesetNumber = True
                    Is74xx = False
                    HasHighResScreen = True
                    IsIris4 = True
                ElseIf Model.Contains("HON") Then
                    strSplit = Model.Split(Convert.ToChar(" "))
                    ModelType = strSplit(1)
                    IsTouchNG = True
                    HasChangesetNumber = True
                    Is74xx = False
                    HasHighResScreen = True
                    IsIris4 = True
                ElseIf (Model.Contains("EDGE") Or Model.Contains("Edge")) And Model.Contains("360") = True Then
                    strSplit = Model.Split(Convert.ToChar(" "))
                    ModelType = strSplit(1)
                    IsTouchNG = True
                    HasChangesetNumber = True
                    Is74xx = False
                    HasHighResScreen = True
                    IsIris4 = True
                ElseIf (Model.Contains("EDGE") Or Model.Contains("Edge")) And Model.Contains("DS2220") = True Then
                    ModelType = "DS2220"
                    IsTouchNG = True
                    HasChangesetNumber = True
                    Is74xx = False
                    HasHighResScreen = True
                    IsIris4 = True
                ElseIf (Model.Contains("EDGE") Or Model.Contains("Edge")) And Model.Contains("DS2") = True Then
                    ModelType = "DS2xxx"
                    IsTouchNG = True
                    HasChangesetNumber = True
                    Is74xx = False
                    HasHighResScreen = True
                    IsIris4 = True
                ElseIf (Model.Contains("EDGE") Or Model.Contains("Edge")) And Model.Contains("VS5") = True Then
                    ModelType = "VS5xxx"
                    IsTouchNG = True
                    HasChangesetNumber = True
                    Is74xx = False
                    HasHighResScreen = True
                    IsIris4 = True
                ElseIf Model.Contains("TDA14") And Model.Contains("-4") Then
                    strSplit = Model.Split(Convert.ToChar(" "))
                    ModelType = strSplit(0)
                    IsTouchNG = True
                    HasChangesetNumber = True
                    Is74xx = False
                    HasHighResScreen = True
                    IsIris4 = True
                    Is14xx = True
                ElseIf Model.Contains("TDA74") And Model.Contains("-4") Then
                    strSplit = Model.Split(Convert.ToChar(" "))
                    ModelType = strSplit(0)
                    IsTouchNG = True
                    HasChangesetNumber = True
                    Is74xx = True
                    HasHighResScreen = True
                    IsIris4 = True
                ElseIf Model.Contains("NG") And Model.Contains("TDA1") Then
                    strSplit = Model.Split(Convert.ToChar(" "))
                    ModelType = strSplit(0)
                    IsTouchNG = True
                    Is74xx = False
                ElseIf Model.Contains("TDA74") And Model.Contains("NG") Then
                    strSplit = Model.Split(Convert.ToChar(" "))
                    ModelType = strSplit(0)
                    IsTouchNG = True
                    Is74xx = True
                ElseIf Model.Contains("-NG") Then
                    strSplit = Model.Split(Convert.ToChar(" "))
                    ModelType = strSplit(0)
                    IsTouchNG = True
                    Is74xx = False
                ElseIf Model.Contains(" NG") Then
                    strSplit = Model.Split(Convert.ToChar(" "))
                    ModelType = strSplit(2)
                    IsTouchNG = True
                    Is74xx = False
                ElseIf Model.Contains("Connect") Then
                    strSplit = Model.Split(Convert.ToChar(" "))
                    ModelType = strSplit(2)
                    IsTouchNG = True
                    Is74xx = False
                ElseIf Model.Contains("Home") Then
                    strSplit = Model.Split(Convert.ToChar(" "))
                    ModelType = strSplit(3)
                    IsTouch = True
                    Is74xx = False
                ElseIf Model.Contains("Touch") Then
                    strSplit = Model.Split(Convert.ToChar(" "))
                    ModelType = strSplit(2)
                    IsTouch = True
                    Is74xx = False
                ElseIf Model.Contains("TDA") Then
                    strSplit = Model.Split(Convert.ToChar(" "))
                    ModelType = strSplit(1)
                    IsTouch = True
                    Is74xx = False
                    Is14xx = True
                ElseIf Model.Contains("ATS") Then
                    strSplit = Model.Split(Convert.ToChar(" "))
                    ModelType = strSplit(1)
                    IsTouch = True
                    Is74xx = False
                ElseIf Model.Contains("GT") Then
                    strSplit = Model.Split(Convert.ToChar(" "))
                    ModelType = strSplit(1)
                    IsTouch = True
                    Is74xx = False
                ElseIf Model.Contains("NX 7400") Then
                    strSplit = Model.Split(Convert.ToChar(" "))
                    ModelType = strSplit(1)
                    IsTouch = True
                    Is74xx = True
                ElseIf Model.Contains("NX 7420") Then
                    strSplit = Model.Split(Convert.ToChar(" "))
                    ModelType = strSplit(1)
                    IsTouch = True
                    Is74xx = True
                ElseIf Model.Contains("NX 7440") Then
                    strSplit = Model.Split(Convert.ToChar(" "))
                    ModelType = strSplit(1)
                    IsTouch = True
                    Is74xx = True
                ElseIf Model.Contains("7400") Then
                    strSplit = Model.Split(Convert.ToChar(" "))
                    ModelType = strSplit(0)
                    IsTouch = True
                    Is74xx = True
                ElseIf Model.Contains("7420") Then
                    strSplit = Model.Split(Convert.ToChar(" "))
                    ModelType = strSplit(0)
                    IsTouch = True
                    Is74xx = True
                ElseIf Model.Contains("7440") Then
                    strSplit = Model.Split(Convert.ToChar(" "))
                    ModelType = strSplit(0)
                    IsTouch = True
                    Is74xx = True
                Else
                    strSplit = Model.Split(Convert.ToChar(" "))
                    ModelType = strSplit(2)
                    IsTouch = False
                    Is74xx = False
                End If
            Catch ex As Exception
                ModelType = ""
            End Try

            'Based on model type, set feature flags
            Select Case ModelType
                Case "Duo"
                    'GSPs
                    DisplayNetworkInterfaces = True
                    Ethernet = False
                    GPRS = True
                    ISDN = False
                    PSTN = False
                    WiFi = True
                Case "Solo"
                    DisplayNetworkInterfaces = True
                    Ethernet = False
                    GPRS = False
                    ISDN = False
                    PSTN = False
                    WiFi = True
                Case "160"
                    DisplayNetworkInterfaces = True
                    Ethernet = True
                    GPRS = True
                    ISDN = False
                    PSTN = False
                    WiFi = True
                ' The bare "00", "20" and "40" tokens come from names whose chosen word is only
                ' those digits.
                Case "100", "200", "400", "400G", "TDA1400", "TDA1400NG", "TDA1400-4", "600", "700", "7400", "TDA7400NG", "TDA7400-4", "00", "GT00", "GT00-NG", "DS2220", "DS2xxx", "COMLTE"
                    DisplayNetworkInterfaces = True
                    Ethernet = False
                    GPRS = True
                    ISDN = False
                    PSTN = False
                Case "120", "220", "420", "420M", "420G", "TDA1420", "TDA1420NG", "TDA1420-4", "620", "620D", "720", "800", "7420", "TDA7420NG", "TDA7420-4", "GT20", "20", "GT20-NG", "GT20-4"
                    DisplayNetworkInterfaces = False
                    Ethernet = True
                    GPRS = False
                    ISDN = False
                    PSTN = False
                Case "140", "240", "240AP", "440", "440M", "440G", "TDA1440", "TDA1440NG", "TDA1440-4", "640", "640D", "640ARX", "740", "7440", "TDA7440NG", "TDA7440-4", "GT40", "40", "GT40-NG", "GT40-4", "360", "VS5xxx"
                    DisplayNetworkInterfaces = True
                    Ethernet = True
                    GPRS = True
                    ISDN = False
                    PSTN = False
                Case "440R", "440RM"
                    DisplayNetworkInterfaces = True
                    Ethernet = True
                    GPRS = True
                    ISDN = False
                    PSTN = True

                ' The 820 case does not assign ISDN, so it stays at its default of False.
                Case "820"  'complex PSTN card
                    DisplayNetworkInterfaces = False
                    Ethernet = True
                    PSTN = True
                    GPRS = False
                Case "840"
                    DisplayNetworkInterfaces = False
                    Ethernet = True
                    GPRS = True
                    ISDN = False
                    PSTN = False

                ' Covers unrecognised and empty tokens, including "850", "850R" and "440GC". These
                ' get Ethernet, GPRS and PSTN, and DisplayNetworkInterfaces False.
                Case Else
                    DisplayNetworkInterfaces = False
                    Ethernet = True
                    GPRS = True
                    PSTN = True
            End Select

            'Assign Fixed Service Messages
            'Based on model type, display correct number of fixed message pins
            Select Case ModelType
                Case "Duo", "Solo"
                    number_of_pins = 2
                    number_of_Relays = 2
                    RELAY_MASK_ETH = &HFF
                    RELAY_MASK_GSM = &HFF 'Not present
                    RELAY_MASK_ISDN = &HFF 'Not present
                    RELAY_MASK_PSTN = &HFF 'Not present
                Case "DS2220", "DS2xxx"
                    number_of_pins = 2
                    number_of_Relays = 2
                    HasPinPullUpDownOption = True
                    RELAY_MASK_ETH = &HFF
                    RELAY_MASK_GSM = &HFF 'Not present
                    RELAY_MASK_ISDN = &HFF 'Not present
                    RELAY_MASK_PSTN = &HFF 'Not present
                Case "COMLTE"
                    number_of_pins = 8
                    number_of_Relays = 4
                    HasPinPullUpDownOption = False
                    RELAY_MASK_ETH = &HFF
                    RELAY_MASK_GSM = &HFF 'Not present
                    RELAY_MASK_ISDN = &HFF 'Not present
                    RELAY_MASK_PSTN = &HFF 'Not present
                Case "7400", "TDA7400NG", "TDA7400-4"
                    number_of_pins = 0
                    number_of_Relays = 0
                    RELAY_MASK_ETH = &HFF
                    RELAY_MASK_GSM = &HFF 'Not present
                    RELAY_MASK_ISDN = &HFF 'Not present
                    RELAY_MASK_PSTN = &HFF 'Not present
                Case "7420", "TDA7420NG", "TDA7420-4"
                    number_of_pins = 0
                    number_of_Relays = 0
                    RELAY_MASK_ETH = &HFF
                    RELAY_MASK_GSM = &HFF 'Not present
                    RELAY_MASK_ISDN = &HFF 'Not present
                    RELAY_MASK_PSTN = &HFF 'Not present
                Case "UTC100", "7440", "TDA7440NG", "TDA7440-4"
                    number_of_pins = 0
                    number_of_Relays = 0
                    RELAY_MASK_ETH = &HFF
                    RELAY_MASK_GSM = &HFF 'Not present
                    RELAY_MASK_ISDN = &HFF 'Not present
                    RELAY_MASK_PSTN = &HFF 'Not present

                Case "100", "120", "00", "20", "40"
                    number_of_pins = 3
                    number_of_Relays = 0
                    RELAY_MASK_ETH = &HFF
                    RELAY_MASK_GSM = &HFF 'Not present
                    RELAY_MASK_ISDN = &HFF 'Not present
                    RELAY_MASK_PSTN = &HFF 'Not present

                Case "200", "220", "240", "240AP", "600", "620", "640", "620D", "640D", "640ARX", "GT00", "GT20", "GT40", "GT00-NG", "GT20-NG", "GT40-NG"
                    number_of_pins = 4
                    number_of_Relays = 2
                    ' NG units in this group get 6 pins instead of 4. For example, "GT00-NG" ends
                    ' up with 6 pins and 2 relays, while "GT00" has 4 pins.
                    If IsTouchNG = True Then
                        number_of_pins = 6
                    End If
                    RELAY_MASK_ETH = &H8
                    RELAY_MASK_GSM = &H4
                    RELAY_MASK_ISDN = &HFF 'Not present
                    RELAY_MASK_PSTN = &HFF 'Not present

                ' "440GC" is in this list, so it gets 16 pins, 4 relays and Is4xx, even though the
                ' first Select Case handled it under Case Else.
                Case "400", "400G", "420", "420M", "420G", "440GC", "TDA1400", "TDA1420", "440", "440R", "440RM", "440M", "440G", "TDA1440"
                    number_of_pins = 16
                    number_of_Relays = 4
                    ' This overrides the PSTN = False set by the first Select Case, so NG 4xx
                    ' units report PSTN.
                    If IsTouchNG = True Then
                        PSTN = True
                    End If
                    RELAY_MASK_ETH = &H8
                    RELAY_MASK_GSM = &H4
                    RELAY_MASK_ISDN = &H1
                    RELAY_MASK_PSTN = &H2
                    Is4xx = True
                    If ModelType = "400G" Or ModelType = "420G" Or ModelType = "440G" Then HasPinPullUpDownOption = True

                ' 360 and VS5xxx get 3 relays and Is4xx, and PSTN is forced off here whatever the
                ' first Select Case set.
                Case "360", "VS5xxx"
                    number_of_pins = 4
                    number_of_Relays = 3
                    PSTN = False
                    RELAY_MASK_ETH = &H8
                    RELAY_MASK_GSM = &H4
                    RELAY_MASK_ISDN = &H1
                    RELAY_MASK_PSTN = &H2
                    Is4xx = True

                Case "800"
                    number_of_pins = 0
                    number_of_Relays = 0
                    RELAY_MASK_ETH = &H8
                    RELAY_MASK_GSM = &H4
                    RELAY_MASK_ISDN = &H1
                    RELAY_MASK_PSTN = &H2

                Case "820", "840", "850", "850R"
                    number_of_pins = 8
                    number_of_Relays = 4
                    RELAY_MASK_ETH = &H8
                    RELAY_MASK_GSM = &H4
                    RELAY_MASK_ISDN = &H1
                    RELAY_MASK_PSTN = &H2

                ' Unrecognised tokens, "" included, get the full 16 pins, 4 relays and all four
                ' single-bit masks.
                Case Else
                    number_of_pins = 16
                    number_of_Relays = 4
                    RELAY_MASK_ETH = &H8
                    RELAY_MASK_GSM = &H4
                    RELAY_MASK_ISDN = &H1
                    RELAY_MASK_PSTN = &H2
            End Select

            'Set Serial Options, relays, Etc.
            Select Case ModelType
                Case "7400", "7420", "7440", "TDA7400NG", "TDA7420NG", "TDA7440NG", "TDA7400-4", "TDA7420-4", "TDA7440-4"
                    HasDialPort = False
                    HasComPort = False
                    HasRS485Port = False
                    HasRS232Port1 = False
                    HasRS232Port2 = False
                Case "100", "120", "00", "20", "40"
                    HasDialPort = True
                    HasComPort = False
                    HasRS485Port = False
                Case "200", "220", "240", "240AP"
                    HasDialPort = True
                    ' RS485 is set for every token in this case except a "200" that is not Touch
                    ' NG.
                    If Not (IsTouchNG = False And ModelType = "200") Then
                        HasRS485Port = True
                    End If
                    If IsTouchNG = True Then
                        HasRS232Port1 = True
                    End If
                Case "600", "620", "640", "UTC100", "620D", "640D", "640ARX"
                    HasDialPort = False
                    HasComPort = True
                    HasRS485Port = True
                    If IsTouchNG = True Then
                        HasRS232Port1 = True
                        HasRS232Port2 = True
                    End If
                    SurpessDiagShutdown = True
                Case "GT00", "GT20", "GT40"
                    HasDialPort = False
                    HasComPort = False
                    HasRS485Port = True
                    HasRS232Port1 = False
                    HasRS232Port2 = False
                    ISDN = False
                    SurpessDiagShutdown = True
                Case "GT00-NG", "GT20-NG", "GT40-NG", "GT20-4", "GT40-4"
                    HasDialPort = False
                    HasComPort = True
                    HasRS485Port = True
                    HasRS232Port1 = True
                    HasRS232Port2 = True
                    ISDN = False
                    SurpessDiagShutdown = True
                Case "800", "820", "840", "850", "850R"
                    HasDialPort = True
                    HasComPort = True
                    HasRS485Port = False
                Case "Solo", "Duo"
                    HasDialPort = True
                    HasRS485Port = True
                    HasRS232Port1 = True
                    HasComPort = True
                Case "VS5xxx"
                    HasDialPort = True
                    HasRS485Port = True
                    HasRS232Port1 = True
                    HasComPort = True
                Case "DS2220", "DS2xxx"
                    HasDialPort = True
                    HasRS485Port = False
                    HasRS232Port1 = True
                    HasComPort = False
                Case "COMLTE"
                    HasDialPort = False
                    HasRS485Port = False
                    HasRS232Port1 = False
                    HasComPort = False
                Case Else
                    HasDialPort = True
                    HasRS485Port = True
                    HasRS232Port1 = True
                    If IsTouchNG = True Then
                        HasRS232Port2 = True
                        HasComPort = True
                    Else
                        HasRS232Port2 = False
                        HasComPort = False
                    End If
                    ' HasSerial2Baud1200 is already False at this point. The 4.13.0 check below
                    ' turns it on only for tokens other than these three G variants, so they never
                    ' get it.
                    If ModelType = "400G" Or ModelType = "420G" Or ModelType = "440G" Then HasSerial2Baud1200 = False
            End Select
            ' The 4xx tokens get extra features on any firmware. The TDA -4, DS2220 and 600-family
            ' tokens get them only from the firmware versions listed.
            Select Case ModelType
                Case "400", "400G", "420", "420M", "420G", "440", "440R", "440RM", "440M", "440G"
                    HasExtraFeatures = True
                Case "TDA1400-4", "TDA1420-4", "TDA1440-4"
                    If VersionGreaterThanOrEqualTo(FirmwareVersion, "4.14.1") Then HasExtraFeatures = True
                Case "DS2220"
                    If VersionGreaterThanOrEqualTo(FirmwareVersion, "4.17.4") Then HasExtraFeatures = True
                Case "600", "620", "640", "UTC100", "620D", "640D", "640ARX"
                    If VersionGreaterThanOrEqualTo(FirmwareVersion, "4.24.1") Then HasExtraFeatures = True
            End Select

            ' For example, 4 relays give "None", "Relay 1" up to "Relay 4", which is 5 entries.
            ' When number_of_Relays is 0 the loop does not run.
            RelayChoices.Add("None")
            For cnt As Integer = 1 To number_of_Relays
                RelayChoices.Add("Relay " & cnt.ToString)
            Next

            'Networking Choices
            'Use this in combination with the version vs model branching
            HasEthernet2 = IsTouchNG AndAlso VersionGreaterThanOrEqualTo(FirmwareVersion, "2.20.0") AndAlso (ModelType = "420" OrElse ModelType = "420G" OrElse ModelType = "440" OrElse ModelType = "440G" OrElse ModelType = "440GC" OrElse Model.Contains("0D") OrElse Model.Contains("ARX") OrElse (Model.Contains("HON") And ModelType <> "COMLTE") OrElse Model.Contains("VS5"))
            If HasEthernet2 = True Then HasEthernet2Emulations = True

            If IsTouchNG = True Then SupportsIncomingIpAddresses = True  'Touch NG devices that do not support Eth2 can still receive at IP addresses

            ' Full DTE/DCE mode is only for Touch NG units that are also 4xx or 14xx.
            HasFullDteDceMode = IsTouchNG AndAlso (Is4xx OrElse Is14xx)

            If IsTouchNG = True Then
                If VersionGreaterThanOrEqualTo(FirmwareVersion, "2.34.2") Then HasCellularMode = True
            End If

            'NB: Single pin Fire Alarm is the one that can't run any version below 2.4
            If ModelType <> "COMLTE" Then
                ' Non-IRIS-4 NG units need firmware 2.40.8 and IRIS-4 units need 4.2.1 for the
                ' regular test alarm, otherwise they get the PSTN test alarm. COMLTE skips this
                ' block, so both flags stay False.
                If (IsTouchNG = True AndAlso IsIris4 = False AndAlso VersionGreaterThanOrEqualTo(FirmwareVersion, "2.40.8")) Or (IsTouchNG = True AndAlso IsIris4 = True AndAlso VersionGreaterThanOrEqualTo(FirmwareVersion, "4.2.1")) Then
                    HasRegularTestAlarm = True
                    HasPSTNTestAlarm = False
                Else
                    HasRegularTestAlarm = False
                    HasPSTNTestAlarm = True
                End If
            End If

            'Defaults to true on all supported versions
            If IsIris4 = True Or IsTouchNG = True Then
                ' True for any unit parsed as IRIS-4 or Touch NG, with no firmware check.
                HasGeneralFaultRelay = True
            Else
                HasGeneralFaultRelay = False
            End If

            'fault to communication kit
            If IsIris4 = True AndAlso VersionGreaterThanOrEqualTo(FirmwareVersion, "4.4.0") Then
                ' The FTC fault relay and relay inverts always change together and need both
                ' IRIS-4 and firmware 4.4.0.
                HasFTCFaultRelay = True
                HasRelayInverts = True 'True for every device with FTC fault
            Else
                HasFTCFaultRelay = False
                HasRelayInverts = False
            End If

            ' Relay followers depend only on firmware, so any model, including ones with zero
            ' relays, gets the flag from 2.32.0.
            If VersionGreaterThanOrEqualTo(FirmwareVersion, "2.32.0") = True Then HasRelayFollowers = True

            'Key Defaults
            If VersionGreaterThanOrEqualTo(FirmwareVersion, "4.6.2") Then
                HasKeyDefault = True

                'Protec
                If Is4xx = True Then HasProtec = True
            End If

            If VersionGreaterThanOrEqualTo(FirmwareVersion, "4.6.3") Then
                HasExtendedCellularModes = True
            End If

            ' VS5xxx is left out of Vanderbilt SPC panel support even on newer firmware.
            If VersionGreaterThanOrEqualTo(FirmwareVersion, "4.8.0") And ModelType <> "VS5xxx" Then
                SupportsVanderbiltSpcPanel = True
            End If

            If VersionGreaterThanOrEqualTo(FirmwareVersion, "4.9.0") Then
                ' Eth2 cellular bridge mode needs both Eth2 and GPRS, so it relies on the earlier
                ' model blocks and the HasEthernet2 calculation having already run.
                If HasEthernet2 And GPRS Then
                    HasEthernet2CellularBridgeMode = True
                End If

                HasKeyDefault = True
                'ESMI
                If Is4xx = True Then HasEsmi = True
            End If

            'EBL TALK
            If VersionGreaterThanOrEqualTo(FirmwareVersion, "4.10.0") Then
                If Is4xx = True Then HasEblTalk = True
            End If

            If VersionGreaterThanOrEqualTo(FirmwareVersion, "4.11.0") Then
                If HasEthernet2 And GPRS Then
                    HasEthernet2CellularRoutedMode = True
                End If
                If ModelType = "VS5xxx" Or ModelType = "DS2220" Or ModelType = "DS2xxx" Then HasEsim = True
                ' Configurable tamper messages go to 4xx, 14xx and the listed tokens. Because the
                ' test uses Is4xx, it also covers 360 and VS5xxx.
                If Is4xx = True Or Is14xx = True Or ModelType = "COMLTE" Or ModelType = "160" Or ModelType = "200" Or ModelType = "220" Or ModelType = "240" Or ModelType = "240AP" Then HasConfigurableDeviceTamperAlarmMessage = True
            End If

            'CTEC
            If VersionGreaterThanOrEqualTo(FirmwareVersion, "4.13.0") Then
                ' From 4.13.0, the 1200 baud option on serial 2 is turned on for every token
                ' except the three G variants.
                If ModelType <> "400G" And ModelType <> "420G" And ModelType <> "440G" Then HasSerial2Baud1200 = True
                If Is4xx = True Then HasCtec = True
            End If

            If VersionGreaterThanOrEqualTo(FirmwareVersion, "4.14.0") Then ReportsPlasticSimIcc = True

            If VersionGreaterThanOrEqualTo(FirmwareVersion, "4.15.0") Then
                Has3Gand4G = True
                SupportsSiaTimestamp = True
            End If

            If VersionGreaterThanOrEqualTo(FirmwareVersion, "4.19.0") Then
                UsesCombinedAlarms = False
                HasRelayFunction = True
                SupportsSerialPortsDisabled = True
            End If

            If VersionGreaterThanOrEqualTo(FirmwareVersion, "4.20.0") AndAlso (ModelType = "DS2220" Or ModelType = "DS2xxx") Then
                SupportsFirePanelProtocolsOnSerialOne = True
            End If

            If VersionGreaterThanOrEqualTo(FirmwareVersion, "4.20.1") Then
                SupportsEspaTEFMode = True
            End If

            If VersionGreaterThanOrEqualTo(FirmwareVersion, "4.22.0") Then
                ' Eth2 units other than VS5xxx get both the DC09 receiver and the panel-specific
                ' Eth2 modes. A VS5xxx with Eth2 gets only the panel-specific modes.
                If HasEthernet2 And ModelType <> "VS5xxx" Then
                    SupportsDc09Receiver = True
                    SupportsPanelSpecificEth2Modes = True
                ElseIf HasEthernet2 Then
                    SupportsPanelSpecificEth2Modes = True
                End If
            End If

            If VersionGreaterThanOrEqualTo(FirmwareVersion, "4.23.0") Then
                SupportsIncomingTCPSubnet = True
            End If

            If VersionGreaterThanOrEqualTo(FirmwareVersion, "4.24.0") Then
                SupportsDc09Transmitter = True
            End If

            ' Model-specific changes applied after the version checks. The DS2 case clears the
            ' DisplayNetworkInterfaces value that the first Select Case had set True.
            Select Case ModelType
                Case "COMLTE", "160", "VS5xxx"
                    HasPowerFailAlarm = True
                    HasBatteryAlarm = True
                Case "DS2220", "DS2xxx"
                    'Do not display "SMS Disabled" as an option on these devices
                    SmsDisabled = True
                    DisplayNetworkInterfaces = False
                    CellularModeAutoOnly = True 'Only uses cellular auto for cellular mode
            End Select

            ' Runs last so it overrides earlier results. It clears the serial ports and the Eth2
            ' emulations set from HasEthernet2, and forces Eth2 cellular bridge mode on whatever
            ' the firmware version.
            If ModelType = "640ARX" Then
                IsRenvetec = True
                HasRS232Port1 = False
                HasRS232Port2 = False
                HasComPort = False
                HasEthernet2Emulations = False
                HasEthernet2CellularBridgeMode = True
            End If

        Catch ex As Exception
            ' Errors after model parsing end up here. The object is still created, and any flags
            ' not reached keep their field defaults.
            Dim clsLog As New ClsLogging
            clsLog.ErrorLogging(ex, "Error occurred identifying model features.")
        End Try
    End Sub

End Class
