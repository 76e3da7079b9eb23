''' <summary>
''' One pin's row (664 x 22) on the Pin Inputs page, placed 16 times by the designer: the pin
''' number, the inputs of its protocol, the Invert, Pin Enabled, Monitor and Message Enabled boxes,
''' the status and, where the unit has it, the pull up/down choice. The combined and non-combined
''' properties of a protocol read and set the same inputs: combined SIA joins activation and
''' deactivation with "_", combined SMS joins alarm and restore with "'", and combined CID puts ~3
''' (restore reported) or ~1 before event, group and zone. A combined FF code also carries the
''' enable and invert boxes: 0 disabled, 1 or 2 the code, 3 or 4 the code inverted.
''' </summary>
Public Class InputPinConfiguration
    Inherits UserControl

    Public Enum Protocols
        FF
        SIA
        SMS
        CID
    End Enum

    Private LabelPin As New Label
    Private ComboBoxFF As New ComboBox
    Private TextBoxFirst As New TextBox
    Private TextBoxSecond As New TextBox
    Private TextBoxThird As New TextBox
    Private CheckBoxCIDRestore As New CheckBox
    Private CheckBoxInvert As New CheckBox
    Private CheckBoxEnable As New CheckBox
    Private CheckBoxMonitor As New CheckBox
    Private CheckBoxMessageEnabled As New CheckBox
    Friend LabelStatus As New Label
    Friend ComboBoxPullUpDown As New ComboBox
    ''' <summary>Set by the form from Features.UsesCombinedAlarms; shows the CID restore box.</summary>
    Friend Combined As Boolean
    Private _pin As String
    Private _protocol As Protocols

    Public Sub New()
        ComboBoxFF.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBoxFF.Items.AddRange(New Object() {"Alarm/Restore", "Open/Close"})
        ComboBoxPullUpDown.DropDownStyle = ComboBoxStyle.DropDownList
        ComboBoxPullUpDown.Items.AddRange(New Object() {"Pull Up", "Pull Down"})
        ComboBoxPullUpDown.Visible = False
        ' The x positions sit under the column headers of GroupBoxPinSettings.
        Place(LabelPin, 0, 45)
        Place(ComboBoxFF, 45, 165)
        Place(TextBoxFirst, 45, 165)
        Place(TextBoxSecond, 213, 80)
        Place(TextBoxThird, 296, 75)
        Place(CheckBoxCIDRestore, 374, 15)
        Place(CheckBoxInvert, 402, 15)
        Place(CheckBoxEnable, 448, 15)
        Place(CheckBoxMonitor, 498, 15)
        Place(CheckBoxMessageEnabled, 549, 15)
        Place(LabelStatus, 585, 60)
        Place(ComboBoxPullUpDown, 650, 80)
        Size = New Size(664, 22)
        protocol = Protocols.FF
    End Sub

    Private Sub Place(c As Control, x As Integer, width As Integer)
        c.Location = New Point(x, 0)
        c.Width = width
        Controls.Add(c)
    End Sub

    Public Property Pin As String
        Get
            Return _pin
        End Get
        Set(value As String)
            _pin = value
            LabelPin.Text = "Pin " & value
        End Set
    End Property

    ''' <summary>
    ''' Shows the inputs of the protocol. A change of protocol empties the text inputs.
    ''' </summary>
    Public Property protocol As Protocols
        Get
            Return _protocol
        End Get
        Set(value As Protocols)
            If value <> _protocol Then
                TextBoxFirst.Text = ""
                TextBoxSecond.Text = ""
                TextBoxThird.Text = ""
            End If
            _protocol = value
            ComboBoxFF.Visible = (value = Protocols.FF)
            TextBoxFirst.Visible = (value <> Protocols.FF)
            TextBoxSecond.Visible = (value <> Protocols.FF)
            TextBoxSecond.Width = If(value = Protocols.SIA, 158, 80)
            TextBoxThird.Visible = (value = Protocols.SMS Or value = Protocols.CID)
            CheckBoxCIDRestore.Visible = (value = Protocols.CID And Combined)
        End Set
    End Property

    Public Property isNG As Boolean
    Public Property smsDisabled As Boolean

    Public Property EnablePin As Boolean
        Get
            Return CheckBoxEnable.Checked
        End Get
        Set(value As Boolean)
            CheckBoxEnable.Checked = value
        End Set
    End Property

    Public Property InvertPin As Boolean
        Get
            Return CheckBoxInvert.Checked
        End Get
        Set(value As Boolean)
            CheckBoxInvert.Checked = value
        End Set
    End Property

    Public Property MonitorTamper As Boolean
        Get
            Return CheckBoxMonitor.Checked
        End Get
        Set(value As Boolean)
            CheckBoxMonitor.Checked = value
        End Set
    End Property

    Public Property AlarmMessageEnabled As Boolean
        Get
            Return CheckBoxMessageEnabled.Checked
        End Get
        Set(value As Boolean)
            CheckBoxMessageEnabled.Checked = value
        End Set
    End Property

    Public Property FFAlarmMessage As Short
        Get
            If Not EnablePin Then Return 0
            Return ComboBoxFF.SelectedIndex + 1 + If(InvertPin, 2, 0)
        End Get
        Set(value As Short)
            EnablePin = (value <> 0)
            If value <> 0 Then
                ComboBoxFF.SelectedIndex = (value - 1) Mod 2
                InvertPin = (value > 2)
            End If
        End Set
    End Property

    Public Property FFNonCombinedAlarmMessage As Short
        Get
            Return ComboBoxFF.SelectedIndex + 1
        End Get
        Set(value As Short)
            ComboBoxFF.SelectedIndex = value - 1
        End Set
    End Property

    Public Property SIAMessage As String
        Get
            Return TextBoxFirst.Text & "_" & TextBoxSecond.Text
        End Get
        Set(value As String)
            Dim parts() As String = Split(value & "_", "_")
            TextBoxFirst.Text = parts(0)
            TextBoxSecond.Text = parts(1)
        End Set
    End Property

    Public Property SIANonCombinedAlarmMessage As String
        Get
            Return TextBoxFirst.Text
        End Get
        Set(value As String)
            TextBoxFirst.Text = value
        End Set
    End Property

    Public Property SIANonCombinedRestoreMessage As String
        Get
            Return TextBoxSecond.Text
        End Get
        Set(value As String)
            TextBoxSecond.Text = value
        End Set
    End Property

    Public Property SMSNumber As String
        Get
            Return TextBoxFirst.Text
        End Get
        Set(value As String)
            TextBoxFirst.Text = value
        End Set
    End Property

    Public Property SMSAlarmMessage As String
        Get
            Return TextBoxSecond.Text & "'" & TextBoxThird.Text
        End Get
        Set(value As String)
            Dim parts() As String = Split(value & "'", "'")
            TextBoxSecond.Text = parts(0)
            TextBoxThird.Text = parts(1)
        End Set
    End Property

    Public Property SMSNonCombinedAlarmMessage As String
        Get
            Return TextBoxSecond.Text
        End Get
        Set(value As String)
            TextBoxSecond.Text = value
        End Set
    End Property

    Public Property SMSNonCombinedRestoreMessage As String
        Get
            Return TextBoxThird.Text
        End Get
        Set(value As String)
            TextBoxThird.Text = value
        End Set
    End Property

    Public Property CIDMessage As String
        Get
            Return "~" & If(CheckBoxCIDRestore.Checked, "3", "1") & CIDNonCombinedMessage
        End Get
        Set(value As String)
            CheckBoxCIDRestore.Checked = (Mid(value, 2, 1) = "3")
            CIDNonCombinedMessage = Mid(value, 3)
        End Set
    End Property

    ''' <summary>Event (3 digits), group (2) and zone (3) joined.</summary>
    Public Property CIDNonCombinedMessage As String
        Get
            Return TextBoxFirst.Text & TextBoxSecond.Text & TextBoxThird.Text
        End Get
        Set(value As String)
            TextBoxFirst.Text = Mid(value, 1, 3)
            TextBoxSecond.Text = Mid(value, 4, 2)
            TextBoxThird.Text = Mid(value, 6)
        End Set
    End Property

    ' Column prompts: ChangeFormat shows them in the column headers (the SMS restore column reads Restore).
    Public Property CIDEventPrompt As String
    Public Property CIDGroupPrompt As String
    Public Property CIDZonePrompt As String
    Public Property SIAActivationPrompt As String
    Public Property SIADeactivationPrompt As String
    Public Property SMSMessagePrompt As String
    Public Property SMSMessageRestore As String
    Public Property SMSPhonePrompt As String
End Class
