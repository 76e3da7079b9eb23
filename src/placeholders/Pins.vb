' PLACEHOLDER: replaced by the real code of its tab; deleted when that lands.
Partial Public Class FrmConfiguration
    Private Sub RefreshPinData()
    End Sub
    Private Sub RefreshPinStatus()
    End Sub
    Private Sub DisplayPinStatus()
    End Sub
    Private Sub ChangeFormat(formats As ClsDeviceInfo.AlarmProtocols())
    End Sub
    Private Sub DisplayPinInformation()
    End Sub
    Private Function ValidatePinsData() As Boolean
        Return False
    End Function
    Private Sub UpdatePinData()
    End Sub
End Class
Public Class InputPinConfiguration
    Inherits UserControl
    Public Enum Protocols
        FF
        SIA
        SMS
        CID
    End Enum
    Public Property Pin As String
    Public Property protocol As Protocols
    Public Property isNG As Boolean
    Public Property smsDisabled As Boolean
    Public Property EnablePin As Boolean
    Public Property InvertPin As Boolean
    Public Property MonitorTamper As Boolean
    Public Property AlarmMessageEnabled As Boolean
    Public Property FFAlarmMessage As Short
    Public Property FFNonCombinedAlarmMessage As Short
    Public Property SIAMessage As String
    Public Property SIANonCombinedAlarmMessage As String
    Public Property SIANonCombinedRestoreMessage As String
    Public Property SMSNumber As String
    Public Property SMSAlarmMessage As String
    Public Property SMSNonCombinedAlarmMessage As String
    Public Property SMSNonCombinedRestoreMessage As String
    Public Property CIDMessage As String
    Public Property CIDNonCombinedMessage As String
    Public Property CIDEventPrompt As String
    Public Property CIDGroupPrompt As String
    Public Property CIDZonePrompt As String
    Public Property SIAActivationPrompt As String
    Public Property SIADeactivationPrompt As String
    Public Property SMSMessagePrompt As String
    Public Property SMSMessageRestore As String
    Public Property SMSPhonePrompt As String
End Class
