' Declares the state of a Windows Forms configuration window: the controls spread across its tab
' pages, helper objects for validation, communications and logging, and the flags, buffers and
' threads the form's code relies on. Every control field is declared WithEvents, so handlers
' written with a Handles clause follow whatever instance the field holds. The tab pages are
' tracked in three places: a TABNAME_ constant holding each page control's name, a private TabPage
' field per page, and a Boolean state flag for eight of the pages. Importing IRISToolbox.ClsIRIS
' brings that type's shared members and nested types into scope without qualification.
Imports System.Configuration.Install
Imports System.ComponentModel
Imports System.Threading
Imports System.IO.Ports
Imports IRISToolbox.ClsIRIS

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Public Class FrmConfiguration
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Container the Windows Forms designer uses for non-visual components, so they can be disposed
    ''' together with the form.
    ''' </summary>
    Private components As System.ComponentModel.IContainer
    ''' <summary>
    ''' The field has the same name as its type. Inside this class a bare TabControl therefore means
    ''' this field, and code that needs the type itself must qualify it as
    ''' System.Windows.Forms.TabControl. Because the field is WithEvents, assigning a new instance
    ''' detaches Handles-bound handlers from the old control and attaches them to the new one.
    ''' </summary>
    Friend WithEvents TabControl As TabControl
    Friend WithEvents TabPageCommunications As TabPage
    Friend WithEvents TabPagePins As TabPage
    Friend WithEvents Label7 As Label
    Friend WithEvents Label22 As Label
    Friend WithEvents LabelWiFi As Label
    Friend WithEvents LabelEthernet As Label
    Friend WithEvents LabelPSTN As Label
    Friend WithEvents LabelDialPort As Label
    Friend WithEvents LabelPolling As Label
    Friend WithEvents LabelGPRS As Label
    Friend WithEvents Label13 As Label
    Friend WithEvents ComboBoxISDNMode As ComboBox
    Friend WithEvents TextBoxISDNMSNTelephone As TextBox
    Friend WithEvents Label11 As Label
    Friend WithEvents Label12 As Label
    Friend WithEvents Label9 As Label
    Friend WithEvents TextBoxAccountName As TextBox
    Friend WithEvents LabelIrisArcIP As Label
    Friend WithEvents TextBoxIrisArcIP As TextBox
    Friend WithEvents ButtonUpdateCommunications As Button
    Friend WithEvents ButtonRefreshCommunications As Button
    Friend WithEvents Label1 As Label
    Friend WithEvents TextBoxEth1IP As TextBox
    Friend WithEvents Label3 As Label
    Friend WithEvents TextBoxEth1Gateway As TextBox
    ''' <summary>
    ''' In Windows Forms, radio buttons in the same container are mutually exclusive. Checking the
    ''' manual option therefore unchecks the DHCP option on the next field, and the reverse also
    ''' holds, as long as both stay in one parent.
    ''' </summary>
    Friend WithEvents RadioButtonEth1Manual As RadioButton
    Friend WithEvents TextBoxEth1MacAddress As TextBox
    Friend WithEvents TextBoxEth1Subnet As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents RadioButtonEth1DHCP As RadioButton
    Friend WithEvents Label2 As Label
    Friend WithEvents ImagePollStat As PictureBox
    Friend WithEvents ImagePSTNStat As PictureBox
    Friend WithEvents ImageDialStat As PictureBox
    Friend WithEvents ImageWiFiStat As PictureBox
    Friend WithEvents ImageEthStat As PictureBox
    Friend WithEvents ImageGPRSStat As PictureBox
    Friend WithEvents GroupBoxStatus As GroupBox
    Friend WithEvents GroupBoxARCInformation As GroupBox
    Friend WithEvents GroupBoxISDNInformation As GroupBox
    Friend WithEvents GroupBoxGPRSInformation As GroupBox
    Friend WithEvents LabelGSMRegistration As Label
    Friend WithEvents Label15 As Label
    Friend WithEvents Label17 As Label
    Friend WithEvents TextBoxGPRSUser As TextBox
    Friend WithEvents Label18 As Label
    Friend WithEvents TextBoxGPRSPassword As TextBox
    Friend WithEvents Label19 As Label
    Friend WithEvents TextBoxGPRSAPN As TextBox
    Friend WithEvents GroupBoxIP As GroupBox
    ''' <summary>
    ''' TABNAME_PASSWORD holds exactly this field's name, so renaming this page means changing that
    ''' constant to match.
    ''' </summary>
    Friend WithEvents TabPagePassword As TabPage
    Friend WithEvents GroupBoxPassword As GroupBox
    Friend WithEvents TextBoxPassword As TextBox
    Friend WithEvents Label4 As Label
    Friend WithEvents ButtonContinue As Button
    Friend WithEvents LabelDiallerInformation As Label
    Friend WithEvents LabelBuildInformation As Label
    Friend WithEvents RadioButtonSIAFormat As RadioButton
    Friend WithEvents RadioButtonFastFormat As RadioButton
    Friend WithEvents RadioButtonSMSMessages As RadioButton
    Friend WithEvents ButtonUpdatePins As Button
    Friend WithEvents ButtonRefreshPins As Button
    Friend WithEvents ProgressBarPins As ProgressBar
    Friend WithEvents TabPageMessaging As TabPage
    Friend WithEvents TabPageDiagnostics As TabPage
    Friend WithEvents TabPageRemoteMMI As TabPage
    Friend WithEvents GroupBoxFormat As GroupBox
    Friend WithEvents Label23 As Label
    Friend WithEvents DiagnosticsLbl As Label
    Friend WithEvents LabelCapture As Label
    Friend WithEvents StopDiagnostics As Button
    Friend WithEvents ButtonSave As Button
    Friend WithEvents PauseDiagnostics As Button
    Friend WithEvents ButtonStartDiagnostics As Button
    Friend WithEvents ComboBoxDiagnostic As ComboBox
    Friend WithEvents RichTextBoxTerminalScreen As RichTextBox
    Friend WithEvents ButtonRefreshDiagnostics As Button
    Friend WithEvents TabPageAdditional As TabPage
    Friend WithEvents ButtonUpdateMessages As Button
    Friend WithEvents ButtonRefreshMessages As Button
    Friend WithEvents ProgressBarMessaging As ProgressBar
    Friend WithEvents GroupBoxSMSAlarmCall As GroupBox
    Friend WithEvents GroupBoxSMSLineFail As GroupBox
    Friend WithEvents TextBoxLineFailNumber3 As TextBox
    Friend WithEvents TextBoxLineFailNumber2 As TextBox
    Friend WithEvents TextBoxLineFailNumber1 As TextBox
    Friend WithEvents TextBoxAlarmCallMessage As TextBox
    Friend WithEvents TextBoxAlarmCallNumber4 As TextBox
    Friend WithEvents TextBoxAlarmCallNumber3 As TextBox
    Friend WithEvents TextBoxAlarmCallNumber2 As TextBox
    Friend WithEvents TextBoxAlarmCallNumber1 As TextBox
    Friend WithEvents TextBoxLineRestoreMessage As TextBox
    Friend WithEvents TextBoxLineFailMessage As TextBox
    Friend WithEvents TextBoxLineFailNumber4 As TextBox
    Friend WithEvents Label31 As Label
    Friend WithEvents Label30 As Label
    Friend WithEvents Label34 As Label
    Friend WithEvents Label33 As Label
    Friend WithEvents Label32 As Label
    ''' <summary>
    ''' As with TabControl, the field shares its type's name, so inside the class SaveFileDialog
    ''' refers to this instance and not to the type. The same applies to OpenFileDialog and
    ''' BackgroundWorker.
    ''' </summary>
    Friend WithEvents SaveFileDialog As SaveFileDialog
    Friend WithEvents Label24 As Label
    Friend WithEvents ButtonClear As Button
    Friend WithEvents PictureBox2 As PictureBox
    Friend WithEvents PictureBoxDisplaySmall As PictureBox
    Friend WithEvents GroupBox4 As GroupBox
    Friend WithEvents GroupBox3 As GroupBox
    Friend WithEvents GroupBox5 As GroupBox
    Friend WithEvents Label37 As Label
    Friend WithEvents Label36 As Label
    Friend WithEvents Label35 As Label
    Friend WithEvents TextBoxConfirmPassword As TextBox
    Friend WithEvents TextBoxNewPassword As TextBox
    Friend WithEvents TextBoxOldPassword As TextBox
    Friend WithEvents ButtonChangePassword As Button
    Friend WithEvents ButtonDefault As Button
    Friend WithEvents Label38 As Label
    Friend WithEvents TextBoxImportLocation As TextBox
    Friend WithEvents TextBoxExportDestination As TextBox
    Friend WithEvents Label56 As Label
    Friend WithEvents Label55 As Label
    Friend WithEvents ButtonExportSave As Button
    Friend WithEvents ButtonExportBrowse As Button
    Friend WithEvents ButtonImportLoad As Button
    Friend WithEvents ButtonImportBrowse As Button
    Friend WithEvents GroupBox6 As GroupBox
    Friend WithEvents Buttonreset As Button
    Friend WithEvents Label57 As Label
    ''' <summary>
    ''' Because the worker is WithEvents, its DoWork, ProgressChanged and RunWorkerCompleted events
    ''' can be bound with Handles clauses. Its RunWorkerAsync throws InvalidOperationException if
    ''' called while the worker is still busy.
    ''' </summary>
    Friend WithEvents BackgroundWorker As BackgroundWorker
    Friend WithEvents ContextMenuTerminalScreen As ContextMenuStrip
    Friend WithEvents ClearAllToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents ButtonLoadSMS As Button
    Friend WithEvents ButtonLoadFF As Button
    Friend WithEvents ButtonLoadSIA As Button
    Friend WithEvents GroupBoxDefaultAlarmMessages As GroupBox
    Friend WithEvents GroupBoxNetworkInterfaces As GroupBox
    Friend WithEvents LabelGSMOnly As Label
    Friend WithEvents CheckBoxPSTNPath As CheckBox
    Friend WithEvents CheckBoxGPRSPath As CheckBox
    Friend WithEvents CheckBoxEthernetPath As CheckBox
    Friend WithEvents TabPagePanelInterface As TabPage
    Friend WithEvents GroupBoxDialPort As GroupBox
    Friend WithEvents CheckBoxMonitorDialCable As CheckBox
    Friend WithEvents ButtonUpdatePanelInterface As Button
    Friend WithEvents ButtonRefreshPanelInterface As Button
    Friend WithEvents GroupBoxRS485Interface As GroupBox
    Friend WithEvents GroupBoxSerialInterface As GroupBox
    Friend WithEvents CheckBoxMonitorSerialCable As CheckBox
    Friend WithEvents ComboBoxEmulationMode As ComboBox
    Friend WithEvents CheckBoxReportSerialPollFail As CheckBox
    Friend WithEvents CheckBoxReportDialPollFail As CheckBox
    Friend WithEvents Label63 As Label
    Friend WithEvents ComboBoxDialPortRouting As ComboBox
    Friend WithEvents CheckBoxEnableRingtone As CheckBox
    Friend WithEvents ProgressBarAdditional As ProgressBar
    Friend WithEvents OpenFileDialog As OpenFileDialog
    Friend WithEvents ButtonStopCapture As Button
    Friend WithEvents ButtonStartCapture As Button
    Friend WithEvents Label67 As Label
    Friend WithEvents Label66 As Label
    Friend WithEvents CopyToolStripMenuItem As ToolStripMenuItem
    Friend WithEvents GroupBoxPinSettings As GroupBox
    Friend WithEvents CheckBoxMonitorGlobal As CheckBox
    Friend WithEvents Label68 As Label
    ''' <summary>
    ''' Sixteen pin configuration fields are numbered 1 to 16 with no gaps. Code that maps a pin
    ''' number to a field has to stay within that range.
    ''' </summary>
    Friend WithEvents InputPinConfiguration1 As InputPinConfiguration
    Friend WithEvents InputPinConfiguration2 As InputPinConfiguration
    Friend WithEvents InputPinConfiguration3 As InputPinConfiguration
    Friend WithEvents InputPinConfiguration4 As InputPinConfiguration
    Friend WithEvents InputPinConfiguration5 As InputPinConfiguration
    Friend WithEvents InputPinConfiguration6 As InputPinConfiguration
    Friend WithEvents InputPinConfiguration7 As InputPinConfiguration
    Friend WithEvents InputPinConfiguration8 As InputPinConfiguration
    Friend WithEvents InputPinConfiguration9 As InputPinConfiguration
    Friend WithEvents InputPinConfiguration10 As InputPinConfiguration
    Friend WithEvents InputPinConfiguration11 As InputPinConfiguration
    Friend WithEvents InputPinConfiguration12 As InputPinConfiguration
    Friend WithEvents InputPinConfiguration13 As InputPinConfiguration
    Friend WithEvents InputPinConfiguration14 As InputPinConfiguration
    Friend WithEvents InputPinConfiguration15 As InputPinConfiguration
    Friend WithEvents InputPinConfiguration16 As InputPinConfiguration
    Friend WithEvents ButtonLoadCID As Button
    Friend WithEvents RadioButtonCIDFormat As RadioButton
    Friend WithEvents CheckBoxEnableGlobal As CheckBox
    Friend WithEvents TabPagePSTN As TabPage
    Friend WithEvents CheckBoxRoaming As CheckBox
    Friend WithEvents ButtonUpdatePSTN As Button
    Friend WithEvents ButtonRefreshPSTN As Button
    Friend WithEvents ProgressBarPSTN As ProgressBar
    Friend WithEvents GroupBoxPSTNAlarms As GroupBox
    Friend WithEvents TextBoxPSTNARCNumberMain As TextBox
    Friend WithEvents Label14 As Label
    Friend WithEvents GroupBoxPSTNPolling As GroupBox
    Friend WithEvents TextBoxPSTNARCNumberBackup As TextBox
    Friend WithEvents Label26 As Label
    Friend WithEvents TextBoxPSTNPollPeriod As TextBox
    Friend WithEvents Label41 As Label
    Friend WithEvents GroupBoxPanelEthernet2 As GroupBox
    Friend WithEvents LabelPanelEth2Mode As Label
    Friend WithEvents ComboBoxEthernet2PanelMode As ComboBox
    Friend WithEvents GroupBoxCom As GroupBox
    Friend WithEvents LabelComEmulationMode As Label
    Friend WithEvents ComboBoxComEmulationMode As ComboBox
    Friend WithEvents TextBoxWiFiKey As TextBox
    Friend WithEvents ButtonLoadEmptySIA As Button
    Friend WithEvents LabelEthOrWifi As Label
    Friend WithEvents PictureBoxToolboxLogo As PictureBox
    Friend WithEvents PictureBoxCompanyLogo As PictureBox
    Friend WithEvents PictureBoxConfigurationBanner As PictureBox
    Friend WithEvents TabPageAlarms As TabPage
    Friend WithEvents Label21 As Label
    Friend WithEvents TextBoxRegularTestAlarm As TextBox
    Friend WithEvents LabelRegularTestAlarm As Label
    Friend WithEvents lblAck As Label
    Friend WithEvents CheckBoxAlarmOveride As CheckBox
    Friend WithEvents ButtonUpdateAlarms As Button
    Friend WithEvents ButtonRefreshAlarms As Button
    Friend WithEvents ProgressBarAlarms As ProgressBar
    Friend WithEvents LabelServiceMode As Label
    Friend WithEvents TabPageServiceMode As TabPage
    Friend WithEvents RadioButtonAddSecureLinkSim As RadioButton
    Friend WithEvents RadioButtonAddSecureConnect As RadioButton
    Friend WithEvents RadioButtonIRISStandard As RadioButton
    Friend WithEvents ButtonServiceModeContinue As Button
    Friend WithEvents LabelMode As Label
    Friend WithEvents LabelTelraTixConnectInstructions As Label
    Friend WithEvents LabelTelraTixLinkInstructions As Label
    Friend WithEvents GroupBoxExtraFeatures As GroupBox
    Friend WithEvents CheckBoxTamperInput As CheckBox
    Friend WithEvents LabelExtraFeatures As Label
    Friend WithEvents ComboBoxExtraFeatures As ComboBox
    Friend WithEvents CheckBoxIncert23Mode As CheckBox
    Friend WithEvents LabelCellularMode As Label
    Friend WithEvents ComboBoxCellularMode As ComboBox
    Friend WithEvents TabPageRelays As TabPage
    Friend WithEvents FlowLayoutPanel1 As FlowLayoutPanel
    Friend WithEvents GroupBoxRelaysTrouble As GroupBox
    Friend WithEvents CheckBoxRelayGSM As CheckBox
    Friend WithEvents CheckBoxRelayISDN As CheckBox
    Friend WithEvents CheckBoxRelayPSTN As CheckBox
    Friend WithEvents CheckBoxRelayEthernet As CheckBox
    Friend WithEvents GroupBoxNGRelays As GroupBox
    Friend WithEvents FlowLayoutPanel2 As FlowLayoutPanel
    Friend WithEvents lblEthFault As Label
    Friend WithEvents cbxEthFault As ComboBox
    Friend WithEvents lblPollFault As Label
    Friend WithEvents cbxPollFault As ComboBox
    Friend WithEvents lblUMTSFault As Label
    Friend WithEvents TextBoxEth2SubNetMask As TextBox
    Friend WithEvents LabelEth2SubNetMask As Label
    Friend WithEvents TextBoxEth2CellularIP As TextBox
    Friend WithEvents LabelEth2CellularIP As Label
    Friend WithEvents ComboBoxEth2Mode As ComboBox
    Friend WithEvents LabelEth2Mode As Label
    Friend WithEvents TextBoxEth2ClientIP As TextBox
    Friend WithEvents LabelEth2ClientIP As Label
    Friend WithEvents lblFireAck As Label
    Friend WithEvents cbxFireAck As ComboBox
    Friend WithEvents Label49 As Label
    Friend WithEvents lblRelaysFireMode As Label
    Friend WithEvents RadioButtonEsim As RadioButton
    Friend WithEvents RadioButtonPlasticSim As RadioButton
    Friend WithEvents lblPinsFireMode As Label
    Friend WithEvents Label50 As Label
    Friend WithEvents TextBoxWiFiIp As TextBox
    Friend WithEvents Label48 As Label
    Friend WithEvents RadioButtonWiFiManual As RadioButton
    Friend WithEvents TextBoxWiFiMacAddress As TextBox
    Friend WithEvents Label61 As Label
    Friend WithEvents TextBoxWiFiGateway As TextBox
    Friend WithEvents Label54 As Label
    Friend WithEvents TextBoxWiFiSubnet As TextBox
    Friend WithEvents ButtonRefreshRelays As Button
    Friend WithEvents ButtonUpdateRelays As Button
    Friend WithEvents ComboBoxComParity As ComboBox
    Friend WithEvents LabelComParity As Label
    Friend WithEvents ComboBoxComBaud As ComboBox
    Friend WithEvents LabelComBaud As Label
    Friend WithEvents ComboBoxSerial2Parity As ComboBox
    Friend WithEvents LabelSerial2Parity As Label
    Friend WithEvents ComboBoxSerial2Baud As ComboBox
    Friend WithEvents LabelSerial2Baud As Label
    Friend WithEvents ComboBoxSerial1Parity As ComboBox
    Friend WithEvents LabelSeri1l1Parity As Label
    Friend WithEvents ComboBoxSerial1Baud As ComboBox
    Friend WithEvents LabelSerial1Baud As Label
    Friend WithEvents GroupBoxCellularGeneral As GroupBox
    Friend WithEvents LabelConfigurationToolBoxLogo As Label
    Friend WithEvents ProgressBarWifiSignal As ProgressBar
    Friend WithEvents LabelWifiSigStrength As Label
    Friend WithEvents ProgressBarGPRSSignal As ProgressBar
    ''' <summary>
    ''' This field uses the NeroBar control type, while the GPRS and Wi-Fi signal fields next to it
    ''' are plain ProgressBar controls.
    ''' </summary>
    Friend WithEvents NeroBarWifiSignalStrength As NeroBar
    Friend WithEvents LabelPulUpDown As Label
    Friend WithEvents TextBoxTamperRestore As TextBox
    Friend WithEvents TextBoxPowerAlarm As TextBox
    Friend WithEvents TextBoxPowerRestore As TextBox
    Friend WithEvents TextBoxTamperAlarm As TextBox
    Friend WithEvents LabelRestoreMessage As Label
    Friend WithEvents LabelAlarmMessage As Label
    Friend WithEvents LabelPowerAlarm As Label
    Friend WithEvents LabelTamperAlarm As Label
    Friend WithEvents LabelConnectServiceModeWarning As Label
    Friend WithEvents Label51 As Label
    Friend WithEvents TextBoxCellularIP As TextBox
    Friend WithEvents TextBoxBatteryRestore As TextBox
    Friend WithEvents TextBoxBatteryAlarm As TextBox
    Friend WithEvents LabelBatteryAlarm As Label
    Friend WithEvents RadioButtonIRISEsim As RadioButton
    Friend WithEvents LabelLicenceStatus As Label
    Friend WithEvents TextBoxNtpAlternativePool As TextBox
    Friend WithEvents TextBoxEsimICC As TextBox
    Friend WithEvents LabeleSimICC As Label
    Friend WithEvents TextBoxPlaticSimICC As TextBox
    Friend WithEvents LabelPlasticSimICC As Label
    Friend WithEvents LabelMessageEnabledAll As Label
    Friend WithEvents CheckBoxBatteryMessageEnabled As CheckBox
    Friend WithEvents CheckBoxPowerMessageEnabled As CheckBox
    Friend WithEvents CheckBoxTamperMessageEnabled As CheckBox
    Friend WithEvents GroupBoxRelayFunction As GroupBox
    Friend WithEvents FlowLayoutPanelRelayFunction As FlowLayoutPanel
    Friend WithEvents LabelRelayFunction1 As Label
    Friend WithEvents LabelRelayFunction5 As Label
    Friend WithEvents ComboBoxRelayFunction5 As ComboBox
    Friend WithEvents LabelRelayFunction2 As Label
    Friend WithEvents ComboBoxRelayFunction2 As ComboBox
    Friend WithEvents LabelRelayFunction6 As Label
    Friend WithEvents ComboBoxRelayFunction6 As ComboBox
    Friend WithEvents LabelRelayFunction3 As Label
    Friend WithEvents ComboBoxRelayFunction3 As ComboBox
    Friend WithEvents LabelRelayFunction7 As Label
    Friend WithEvents LabelRelayFunction4 As Label
    Friend WithEvents ComboBoxRelayFunction1 As ComboBox
    Friend WithEvents ComboBoxRelayFunction7 As ComboBox
    Friend WithEvents ComboBoxRelayFunction4 As ComboBox
    Friend WithEvents CheckBoxEblTalkSwapModeSerial1 As CheckBox
    Friend WithEvents CheckBoxEspaTefModeSerial2 As CheckBox
    Friend WithEvents CheckBoxEspaTefModeSerial1 As CheckBox
    Friend WithEvents CheckBoxAddSiaTimestamp As CheckBox
    Friend WithEvents GroupBoxIncomingTCP As GroupBox
    Friend WithEvents LabelIncomingIP_3_IP As Label
    Friend WithEvents TextBoxIncomingIP_Subnet_3 As TextBox
    Friend WithEvents LabelIncomingIP_Subnet_3 As Label
    Friend WithEvents LabelIncomingIP_3 As Label
    Friend WithEvents TextBoxIncomingIP_IP_3 As TextBox
    Friend WithEvents LabelIncomingIP_2_IP As Label
    Friend WithEvents TextBoxIncomingIP_Subnet_2 As TextBox
    Friend WithEvents LabelIncomingIP_Subnet_2 As Label
    Friend WithEvents LabelIncomingIP_2 As Label
    Friend WithEvents TextBoxIncomingIP_IP_2 As TextBox
    Friend WithEvents LabelIncomingIP_1_IP As Label
    Friend WithEvents TextBoxIncomingIPUdlPort As TextBox
    Friend WithEvents LabelIncomingIPUdlPort As Label
    Friend WithEvents TextBoxIncomingIP_Subnet_1 As TextBox
    Friend WithEvents LabelIncomingIP_Subnet_1 As Label
    Friend WithEvents LabelIncomingIP_1 As Label
    Friend WithEvents TextBoxIncomingIP_IP_1 As TextBox
    Friend WithEvents TabPageDc09Transmission As TabPage
    Friend WithEvents LabelDc09TxNote As Label
    Friend WithEvents LabelAlarmTxProtocol As Label
    Friend WithEvents ButtonUpdateDc09TxInterface As Button
    Friend WithEvents ButtonRefreshDc09TxInterface As Button
    Friend WithEvents ProgressBarDc09TxInterface As ProgressBar
    Friend WithEvents CheckBoxDialPortFaultMessageEnabled As CheckBox
    Friend WithEvents TextBoxDialPortFaultRestore As TextBox
    Friend WithEvents TextBoxDc09TxBackgroundReportingDelayMinutes As TextBox
    Friend WithEvents LabelDc09TxBackgroundReportingDelayHours As Label
    Friend WithEvents TextBoxDc09TxBackgroundReportingDelayHours As TextBox
    Friend WithEvents LabelDc09TxBackgroundReportingDelayDays As Label
    Friend WithEvents TextBoxDc09TxBackgroundReportingDelayDays As TextBox
    Friend WithEvents LabelDc09TxAlternativeReportingDelay As Label
    Friend WithEvents LabelDc09TxPrimaryReportingDelay As Label
    Friend WithEvents LabelDc09TxPrimaryReportingDelaySeconds As Label
    Friend WithEvents TextBoxDc09TxPrimaryReportingDelaySeconds As TextBox
    Friend WithEvents LabelDc09TxPrimaryReportingDelayMinutes As Label
    Friend WithEvents TextBoxDc09TxPrimaryReportingDelayMinutes As TextBox
    Friend WithEvents LabelDc09TxPrimaryReportingDelayHours As Label
    Friend WithEvents TextBoxDc09TxPrimaryReportingDelayHours As TextBox
    Friend WithEvents LabelDc09TxPrimaryReportingDelayDays As Label
    Friend WithEvents TextBoxDc09TxPrimaryReportingDelayDays As TextBox
    Friend WithEvents LabelCompatibilityWarning As Label

    ''' <summary>
    ''' Reference to the validation helper. It is Nothing until assigned, so any call through it
    ''' before assignment throws NullReferenceException.
    ''' </summary>
    Private validation As ClsValidation
    ''' <summary>
    ''' Reference to the communications helper. Like the other helper fields, it holds Nothing until
    ''' code assigns an instance.
    ''' </summary>
    Private comms As ClsComms
    Private log As ClsLogging
    ''' <summary>
    ''' A compile-time constant. Changing it requires a rebuild, and every use picks up the new
    ''' value.
    ''' </summary>
    Private Const PixelSize As Integer = 2
    ''' <summary>
    ''' Declared without bounds, so the array is Nothing until code assigns one or sizes it with
    ''' ReDim. Indexing it before that throws NullReferenceException.
    ''' </summary>
    Private DisplayBuffer() As Byte 'Array to contain the display data
    ''' <summary>
    ''' An Integer constant of 15000 that no one can change at run time. Any length comparison that
    ''' uses it is made against this fixed figure.
    ''' </summary>
    Private Const TerminalScreenMaxLength As Integer = 15000
#Region "MenuLocking"

    'Form name constants
    Private Const TABNAME_PASSWORD As String = "TabPagePassword"
    ''' <summary>
    ''' The tab constants hold the control names exactly as declared above. For example, TABNAME_SMS
    ''' holds "TabPageMessaging", and TABNAME_DC09TX holds "TabPageDc09Transmission", so the
    ''' constant's suffix does not always match the spelled page name. A lookup by name only finds a
    ''' page whose Name property equals the string.
    ''' </summary>
    Private Const TABNAME_SERVICEMODE As String = "TabPageServiceMode"
    Private Const TABNAME_COMMUNICATIONS As String = "TabPageCommunications"
    Private Const TABNAME_DC09TX As String = "TabPageDc09Transmission"
    Private Const TABNAME_PANELINTERFACE As String = "TabPagePanelInterface"
    Private Const TABNAME_ALARMS As String = "TabPageAlarms"
    Private Const TABNAME_PINS As String = "TabPagePins"
    Private Const TABNAME_PSTN As String = "TabPagePSTN"
    Private Const TABNAME_RELAYS As String = "TabPageRelays"
    Private Const TABNAME_SMS As String = "TabPageMessaging"
    Private Const TABNAME_DIAGNOSTICS As String = "TabPageDiagnostics"
    Private Const TABNAME_MMI As String = "TabPageRemoteMMI"
    Private Const TABNAME_ADDITIONAL As String = "TabPageAdditional"
    Private Const TABNAME_EVENT As String = "TabPageEvent"
    ''' <summary>
    ''' Typed Short, so the value range is -32768 to 32767. In arithmetic with an Integer such as a
    ''' form's Height, Visual Basic widens it to Integer. For example, one increment over the
    ''' default gives 700 + 90 = 790.
    ''' </summary>
    Private Const DEFAULT_FORM_HEIGHT As Short = 700
    Private Const COMMUNICATIONS_FORM_HEIGHT_INCREMENT As Short = 90
    Private Const DEFAULT_FORM_WIDTH As Short = 1050
    ''' <summary>
    ''' Declared as Byte, so it can hold only 0 to 255. Comparing it with an Integer widens it
    ''' without loss.
    ''' </summary>
    Private Const EXTRA_FEATURES_EN54_21 As Byte = 7
    ''' <summary>
    ''' Three separate length limits, each set to 50. Changing one leaves the other two alone, so a
    ''' shared limit has to be edited in all three places.
    ''' </summary>
    Private Const PIN_ALARM_MAX_LEN As Integer = 50
    Private Const TAMPER_ALARM_MAX_LEN As Integer = 50
    Private Const POWER_ALARM_MAX_LEN As Integer = 50

    'Tab pages to hold the tabs
    Private tabwelcome As TabPage 'Public variable for password tab
    ''' <summary>
    ''' All fourteen page fields are Private, so only this class's code can read or replace them.
    ''' There is one field per TABNAME_ constant, though the names differ: tabwelcome pairs with
    ''' TABNAME_PASSWORD, and tabSMS pairs with the "TabPageMessaging" page.
    ''' </summary>
    Private tabservicemode As TabPage 'Public variable for service mode
    Private tabcomms As TabPage 'Public variable for communications page
    Private tabdc09tx As TabPage 'Public variable for Dc09 transmission page
    Private tabpanel As TabPage 'Public variable for panel interface page
    Private tabpins As TabPage 'Public variable for alarms pin page
    Private tabalarms As TabPage 'Public variable for alarms page
    Private tabpstn As TabPage 'Public variable for pstn page
    Private tabrelays As TabPage 'Public variable for relays page
    Private tabSMS As TabPage 'Public variable for SMS page
    Private tabDiagnostics As TabPage 'Public variable for diagnostic page
    Private tabMMI As TabPage 'Public variable for remote mmi page
    Private tabAdditional As TabPage 'Public variable for additional page
    Private tabEvent As TabPage 'Public variable for event page

    'Tab page states
    Private tabcommsState As Boolean 'Holds the state of the comms menu
    Private tabdc09txState As Boolean 'Holds the state of the Dc09 tx menu
    Private tabpanelState As Boolean 'Holds the state of the panel menu
    Private tabalarmsState As Boolean 'Holds the state of alarms page
    Private tabpinsState As Boolean 'Holds the state of the inputs page
    Private tabpstnState As Boolean 'Holds the state of the pstn page
    Private tabrelaysState As Boolean 'Holds the state of the relays page
    Private tabSMSState As Boolean 'Holds the state of the SMS page

#End Region
    ''' <summary>
    ''' A Boolean field, so it starts False until code sets it.
    ''' </summary>
    Private cancel As Boolean 'Flag to close menu if version is invalid
    ''' <summary>
    ''' Friend, so any code in the same assembly can read or write it. It is Nothing until first
    ''' assigned.
    ''' </summary>
    Friend CurrentName As String 'Current message for Screen Update BackGroundWorker
    ''' <summary>
    ''' Declared but not created here. A SyncLock on it while it is still Nothing throws
    ''' ArgumentNullException, so an object must be assigned before any thread locks on it. Being
    ''' Friend, code elsewhere in the assembly can lock on the same object.
    ''' </summary>
    Friend objLock As Object

    'Local flags
    Friend HighRes As Boolean
    ''' <summary>
    ''' Public, unlike the other state fields, so code outside the assembly can also read or replace
    ''' it.
    ''' </summary>
    Public MyConnectionInfo As ClsConnectionInfo 'Holds the connection information
    ''' <summary>
    ''' MyDeviceInfo and DesiredDeviceInfo share one type, which lets values be compared or copied
    ''' field by field between them.
    ''' </summary>
    Private MyDeviceInfo As ClsDeviceInfo 'Holds the current device information
    Private DesiredDeviceInfo As ClsDeviceInfo 'Holds what we would like to change
    ''' <summary>
    ''' Holds a ClsDiallerFeatures reference. It is Nothing until assigned, like the other object
    ''' fields here.
    ''' </summary>
    Private Features As ClsDiallerFeatures
    ''' <summary>
    ''' Boolean, so it starts False until code sets it.
    ''' </summary>
    Private DoRefresh As Boolean
    Private Pause As Boolean
    Private FormLoad As Boolean 'If True, this indicates that form is loading and, as such, we should ignore dirty flags
    Private ActionRequiresDisconnect As Boolean 'Flag to determine if we should disconnect from the iris once a action has been taken.
    Private DiagCapture As Boolean 'Flag for diagnostics capture
    Private CaptureLocation As String 'String to hold the location that a diagnostic file should be saved
    ''' <summary>
    ''' Protected Friend, so both derived forms and any code in the same assembly can set it. The
    ''' name is spelled as it stands and must be used that way.
    ''' </summary>
    Protected Friend SurpessDiagShutdown As Boolean
    ''' <summary>
    ''' Typed as Object, so member calls on it are late-bound and resolved only at run time. With
    ''' Option Strict On they need an explicit cast, for example to the SerialPort type from the
    ''' imported System.IO.Ports namespace.
    ''' </summary>
    Private Port As Object
    ''' <summary>
    ''' String field that starts as Nothing. Concatenating onto it works without an initial
    ''' assignment, because Visual Basic treats Nothing as an empty string in the &amp; operator.
    ''' </summary>
    Private ReceiveData As String
    ''' <summary>
    ''' Short, so counting past 32767 throws OverflowException, unless integer overflow checks are
    ''' turned off for the project.
    ''' </summary>
    Private pollcount As Short
    'DHCP CRC flags
    Private DHCPIP As String
    Private DHCPSubnet As String
    Private DHCPGateway As String
    ''' <summary>
    ''' Integer counter starting at 0. Its range allows a little over two billion increments before
    ''' an overflow.
    ''' </summary>
    Private TouchScreenCaptureNumber As Integer
    ''' <summary>
    ''' A Thread object can be started only once, and calling Start again throws
    ''' ThreadStateException, so each new run needs a new Thread assigned to the field. Code running
    ''' on these threads must marshal any control access back to the form's thread with Invoke or
    ''' BeginInvoke. Otherwise Windows Forms raises InvalidOperationException when cross-thread
    ''' checks are enabled.
    ''' </summary>
    Private DiagnosticsThread As Threading.Thread
    Private EventThread As Threading.Thread
    Private MMIThread As Threading.Thread
    ''' <summary>
    ''' Short field starting at 0. Only its declaration is fixed here, so any value it takes comes
    ''' from assignments made by the form's code.
    ''' </summary>
    Private DataDirection As Short

End Class
