Partial Class FrmConfiguration
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.

    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart10()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmConfiguration))
        Me.InputPinConfiguration1.SIAMessage = "_"
        Me.InputPinConfiguration1.SIANonCombinedAlarmMessage = ""
        Me.InputPinConfiguration1.SIANonCombinedRestoreMessage = ""
        Me.InputPinConfiguration1.Size = New System.Drawing.Size(664, 22)
        Me.InputPinConfiguration1.SMSAlarmMessage = "'Restore"
        Me.InputPinConfiguration1.smsDisabled = False
        Me.InputPinConfiguration1.SMSMessagePrompt = "Message"
        Me.InputPinConfiguration1.SMSMessageRestore = "Message"
        Me.InputPinConfiguration1.SMSNonCombinedAlarmMessage = ""
        Me.InputPinConfiguration1.SMSNonCombinedRestoreMessage = "Restore"
        Me.InputPinConfiguration1.SMSNumber = ""
        Me.InputPinConfiguration1.SMSPhonePrompt = "Telephone Number"
        Me.InputPinConfiguration1.TabIndex = 0
        Me.InputPinConfiguration1.Visible = False
        Me.InputPinConfiguration2.AlarmMessageEnabled = True
        Me.InputPinConfiguration2.CIDEventPrompt = "Event"
        Me.InputPinConfiguration2.CIDGroupPrompt = "Group"
        Me.InputPinConfiguration2.CIDMessage = ""
        Me.InputPinConfiguration2.CIDNonCombinedMessage = ""
        Me.InputPinConfiguration2.CIDZonePrompt = "Zone"
        Me.InputPinConfiguration2.EnablePin = False
        Me.InputPinConfiguration2.FFAlarmMessage = 0
        Me.InputPinConfiguration2.FFNonCombinedAlarmMessage = 0
        Me.InputPinConfiguration2.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.InputPinConfiguration2.ForeColor = System.Drawing.Color.Black
        Me.InputPinConfiguration2.InvertPin = False
        Me.InputPinConfiguration2.isNG = True
        Me.InputPinConfiguration2.Location = New System.Drawing.Point(6, 72)
        Me.InputPinConfiguration2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.InputPinConfiguration2.MonitorTamper = False
        Me.InputPinConfiguration2.Name = "InputPinConfiguration2"
        Me.InputPinConfiguration2.Pin = "2"
        Me.InputPinConfiguration2.protocol = Global.IRISToolbox.InputPinConfiguration.Protocols.SMS
        Me.InputPinConfiguration2.SIAActivationPrompt = "Activation Message"
        Me.InputPinConfiguration2.SIADeactivationPrompt = "Deactivation Message"
        Me.InputPinConfiguration2.SIAMessage = "_"
        Me.InputPinConfiguration2.SIANonCombinedAlarmMessage = ""
        Me.InputPinConfiguration2.SIANonCombinedRestoreMessage = ""
        Me.InputPinConfiguration2.Size = New System.Drawing.Size(664, 22)
        Me.InputPinConfiguration2.SMSAlarmMessage = "'Restore"
        Me.InputPinConfiguration2.smsDisabled = False
        Me.InputPinConfiguration2.SMSMessagePrompt = "Message"
        Me.InputPinConfiguration2.SMSMessageRestore = "Message"
        Me.InputPinConfiguration2.SMSNonCombinedAlarmMessage = ""
        Me.InputPinConfiguration2.SMSNonCombinedRestoreMessage = "Restore"
        Me.InputPinConfiguration2.SMSNumber = ""
        Me.InputPinConfiguration2.SMSPhonePrompt = "Telephone Number"
        Me.InputPinConfiguration2.TabIndex = 1
        Me.InputPinConfiguration2.Visible = False
        Me.InputPinConfiguration3.AlarmMessageEnabled = True
        Me.InputPinConfiguration3.CIDEventPrompt = "Event"
        Me.InputPinConfiguration3.CIDGroupPrompt = "Group"
        Me.InputPinConfiguration3.CIDMessage = ""
        Me.InputPinConfiguration3.CIDNonCombinedMessage = ""
        Me.InputPinConfiguration3.CIDZonePrompt = "Zone"
        Me.InputPinConfiguration3.EnablePin = False
        Me.InputPinConfiguration3.FFAlarmMessage = 0
        Me.InputPinConfiguration3.FFNonCombinedAlarmMessage = 0
        Me.InputPinConfiguration3.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.InputPinConfiguration3.ForeColor = System.Drawing.Color.Black
        Me.InputPinConfiguration3.InvertPin = False
        Me.InputPinConfiguration3.isNG = True
        Me.InputPinConfiguration3.Location = New System.Drawing.Point(6, 94)
        Me.InputPinConfiguration3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.InputPinConfiguration3.MonitorTamper = False
        Me.InputPinConfiguration3.Name = "InputPinConfiguration3"
        Me.InputPinConfiguration3.Pin = "3"
        Me.InputPinConfiguration3.protocol = Global.IRISToolbox.InputPinConfiguration.Protocols.SMS
        Me.InputPinConfiguration3.SIAActivationPrompt = "Activation Message"
        Me.InputPinConfiguration3.SIADeactivationPrompt = "Deactivation Message"
        Me.InputPinConfiguration3.SIAMessage = "_"
        Me.InputPinConfiguration3.SIANonCombinedAlarmMessage = ""
        Me.InputPinConfiguration3.SIANonCombinedRestoreMessage = ""
        Me.InputPinConfiguration3.Size = New System.Drawing.Size(664, 22)
        Me.InputPinConfiguration3.SMSAlarmMessage = "'Restore"
        Me.InputPinConfiguration3.smsDisabled = False
        Me.InputPinConfiguration3.SMSMessagePrompt = "Message"
        Me.InputPinConfiguration3.SMSMessageRestore = "Message"
        Me.InputPinConfiguration3.SMSNonCombinedAlarmMessage = ""
        Me.InputPinConfiguration3.SMSNonCombinedRestoreMessage = "Restore"
        Me.InputPinConfiguration3.SMSNumber = ""
        Me.InputPinConfiguration3.SMSPhonePrompt = "Telephone Number"
        Me.InputPinConfiguration3.TabIndex = 2
        Me.InputPinConfiguration3.Visible = False
        Me.InputPinConfiguration4.AlarmMessageEnabled = True
        Me.InputPinConfiguration4.CIDEventPrompt = "Event"
        Me.InputPinConfiguration4.CIDGroupPrompt = "Group"
        Me.InputPinConfiguration4.CIDMessage = ""
        Me.InputPinConfiguration4.CIDNonCombinedMessage = ""
        Me.InputPinConfiguration4.CIDZonePrompt = "Zone"
        Me.InputPinConfiguration4.EnablePin = False
        Me.InputPinConfiguration4.FFAlarmMessage = 0
        Me.InputPinConfiguration4.FFNonCombinedAlarmMessage = 0
        Me.InputPinConfiguration4.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.InputPinConfiguration4.ForeColor = System.Drawing.Color.Black
        Me.InputPinConfiguration4.InvertPin = False
        Me.InputPinConfiguration4.isNG = True
        Me.InputPinConfiguration4.Location = New System.Drawing.Point(6, 116)
        Me.InputPinConfiguration4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.InputPinConfiguration4.MonitorTamper = False
        Me.InputPinConfiguration4.Name = "InputPinConfiguration4"
        Me.InputPinConfiguration4.Pin = "4"
        Me.InputPinConfiguration4.protocol = Global.IRISToolbox.InputPinConfiguration.Protocols.SMS
        Me.InputPinConfiguration4.SIAActivationPrompt = "Activation Message"
        Me.InputPinConfiguration4.SIADeactivationPrompt = "Deactivation Message"
        Me.InputPinConfiguration4.SIAMessage = "_"
        Me.InputPinConfiguration4.SIANonCombinedAlarmMessage = ""
        Me.InputPinConfiguration4.SIANonCombinedRestoreMessage = ""
        Me.InputPinConfiguration4.Size = New System.Drawing.Size(664, 22)
        Me.InputPinConfiguration4.SMSAlarmMessage = "'Restore"
        Me.InputPinConfiguration4.smsDisabled = False
        Me.InputPinConfiguration4.SMSMessagePrompt = "Message"
        Me.InputPinConfiguration4.SMSMessageRestore = "Message"
        Me.InputPinConfiguration4.SMSNonCombinedAlarmMessage = ""
        Me.InputPinConfiguration4.SMSNonCombinedRestoreMessage = "Restore"
        Me.InputPinConfiguration4.SMSNumber = ""
        Me.InputPinConfiguration4.SMSPhonePrompt = "Telephone Number"
        Me.InputPinConfiguration4.TabIndex = 3
        Me.InputPinConfiguration4.Visible = False
        Me.InputPinConfiguration5.AlarmMessageEnabled = True
        Me.InputPinConfiguration5.CIDEventPrompt = "Event"
        Me.InputPinConfiguration5.CIDGroupPrompt = "Group"
        Me.InputPinConfiguration5.CIDMessage = ""
        Me.InputPinConfiguration5.CIDNonCombinedMessage = ""
        Me.InputPinConfiguration5.CIDZonePrompt = "Zone"
        Me.InputPinConfiguration5.EnablePin = False
        Me.InputPinConfiguration5.FFAlarmMessage = 0
        Me.InputPinConfiguration5.FFNonCombinedAlarmMessage = 0
        Me.InputPinConfiguration5.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.InputPinConfiguration5.ForeColor = System.Drawing.Color.Black
        Me.InputPinConfiguration5.InvertPin = False
        Me.InputPinConfiguration5.isNG = True
        Me.InputPinConfiguration5.Location = New System.Drawing.Point(6, 138)
        Me.InputPinConfiguration5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.InputPinConfiguration5.MonitorTamper = False
        Me.InputPinConfiguration5.Name = "InputPinConfiguration5"
        Me.InputPinConfiguration5.Pin = "5"
        Me.InputPinConfiguration5.protocol = Global.IRISToolbox.InputPinConfiguration.Protocols.SMS
        Me.InputPinConfiguration5.SIAActivationPrompt = "Activation Message"
        Me.InputPinConfiguration5.SIADeactivationPrompt = "Deactivation Message"
        Me.InputPinConfiguration5.SIAMessage = "_"
        Me.InputPinConfiguration5.SIANonCombinedAlarmMessage = ""
        Me.InputPinConfiguration5.SIANonCombinedRestoreMessage = ""
        Me.InputPinConfiguration5.Size = New System.Drawing.Size(664, 22)
        Me.InputPinConfiguration5.SMSAlarmMessage = "'Restore"
        Me.InputPinConfiguration5.smsDisabled = False
        Me.InputPinConfiguration5.SMSMessagePrompt = "Message"
        Me.InputPinConfiguration5.SMSMessageRestore = "Message"
        Me.InputPinConfiguration5.SMSNonCombinedAlarmMessage = ""
        Me.InputPinConfiguration5.SMSNonCombinedRestoreMessage = "Restore"
        Me.InputPinConfiguration5.SMSNumber = ""
        Me.InputPinConfiguration5.SMSPhonePrompt = "Telephone Number"
        Me.InputPinConfiguration5.TabIndex = 4
        Me.InputPinConfiguration5.Visible = False
        Me.InputPinConfiguration6.AlarmMessageEnabled = True
        Me.InputPinConfiguration6.CIDEventPrompt = "Event"
        Me.InputPinConfiguration6.CIDGroupPrompt = "Group"
        Me.InputPinConfiguration6.CIDMessage = ""
        Me.InputPinConfiguration6.CIDNonCombinedMessage = ""
        Me.InputPinConfiguration6.CIDZonePrompt = "Zone"
        Me.InputPinConfiguration6.EnablePin = False
        Me.InputPinConfiguration6.FFAlarmMessage = 0
        Me.InputPinConfiguration6.FFNonCombinedAlarmMessage = 0
        Me.InputPinConfiguration6.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.InputPinConfiguration6.ForeColor = System.Drawing.Color.Black
        Me.InputPinConfiguration6.InvertPin = False
        Me.InputPinConfiguration6.isNG = True
        Me.InputPinConfiguration6.Location = New System.Drawing.Point(6, 160)
        Me.InputPinConfiguration6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.InputPinConfiguration6.MonitorTamper = False
        Me.InputPinConfiguration6.Name = "InputPinConfiguration6"
        Me.InputPinConfiguration6.Pin = "6"
        Me.InputPinConfiguration6.protocol = Global.IRISToolbox.InputPinConfiguration.Protocols.SMS
        Me.InputPinConfiguration6.SIAActivationPrompt = "Activation Message"
        Me.InputPinConfiguration6.SIADeactivationPrompt = "Deactivation Message"
        Me.InputPinConfiguration6.SIAMessage = "_"
        Me.InputPinConfiguration6.SIANonCombinedAlarmMessage = ""
        Me.InputPinConfiguration6.SIANonCombinedRestoreMessage = ""
        Me.InputPinConfiguration6.Size = New System.Drawing.Size(664, 22)
        Me.InputPinConfiguration6.SMSAlarmMessage = "'Restore"
        Me.InputPinConfiguration6.smsDisabled = False
        Me.InputPinConfiguration6.SMSMessagePrompt = "Message"
        Me.InputPinConfiguration6.SMSMessageRestore = "Message"
        Me.InputPinConfiguration6.SMSNonCombinedAlarmMessage = ""
        Me.InputPinConfiguration6.SMSNonCombinedRestoreMessage = "Restore"
        Me.InputPinConfiguration6.SMSNumber = ""
        Me.InputPinConfiguration6.SMSPhonePrompt = "Telephone Number"
        Me.InputPinConfiguration6.TabIndex = 5
        Me.InputPinConfiguration6.Visible = False
        Me.InputPinConfiguration7.AlarmMessageEnabled = True
        Me.InputPinConfiguration7.CIDEventPrompt = "Event"
        Me.InputPinConfiguration7.CIDGroupPrompt = "Group"
        Me.InputPinConfiguration7.CIDMessage = ""
        Me.InputPinConfiguration7.CIDNonCombinedMessage = ""
        Me.InputPinConfiguration7.CIDZonePrompt = "Zone"
        Me.InputPinConfiguration7.EnablePin = False
        Me.InputPinConfiguration7.FFAlarmMessage = 0
        Me.InputPinConfiguration7.FFNonCombinedAlarmMessage = 0
        Me.InputPinConfiguration7.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.InputPinConfiguration7.ForeColor = System.Drawing.Color.Black
        Me.InputPinConfiguration7.InvertPin = False
        Me.InputPinConfiguration7.isNG = True
        Me.InputPinConfiguration7.Location = New System.Drawing.Point(6, 182)
        Me.InputPinConfiguration7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.InputPinConfiguration7.MonitorTamper = False
        Me.InputPinConfiguration7.Name = "InputPinConfiguration7"
        Me.InputPinConfiguration7.Pin = "7"
        Me.InputPinConfiguration7.protocol = Global.IRISToolbox.InputPinConfiguration.Protocols.SMS
        Me.InputPinConfiguration7.SIAActivationPrompt = "Activation Message"
        Me.InputPinConfiguration7.SIADeactivationPrompt = "Deactivation Message"
        Me.InputPinConfiguration7.SIAMessage = "_"
        Me.InputPinConfiguration7.SIANonCombinedAlarmMessage = ""
        Me.InputPinConfiguration7.SIANonCombinedRestoreMessage = ""
        Me.InputPinConfiguration7.Size = New System.Drawing.Size(664, 22)
        Me.InputPinConfiguration7.SMSAlarmMessage = "'Restore"
        Me.InputPinConfiguration7.smsDisabled = False
        Me.InputPinConfiguration7.SMSMessagePrompt = "Message"
        Me.InputPinConfiguration7.SMSMessageRestore = "Message"
        Me.InputPinConfiguration7.SMSNonCombinedAlarmMessage = ""
        Me.InputPinConfiguration7.SMSNonCombinedRestoreMessage = "Restore"
        Me.InputPinConfiguration7.SMSNumber = ""
        Me.InputPinConfiguration7.SMSPhonePrompt = "Telephone Number"
        Me.InputPinConfiguration7.TabIndex = 6
        Me.InputPinConfiguration7.Visible = False
        Me.InputPinConfiguration8.AlarmMessageEnabled = True
        Me.InputPinConfiguration8.CIDEventPrompt = "Event"
        Me.InputPinConfiguration8.CIDGroupPrompt = "Group"
        Me.InputPinConfiguration8.CIDMessage = ""
        Me.InputPinConfiguration8.CIDNonCombinedMessage = ""
        Me.InputPinConfiguration8.CIDZonePrompt = "Zone"
        Me.InputPinConfiguration8.EnablePin = False
        Me.InputPinConfiguration8.FFAlarmMessage = 0
        Me.InputPinConfiguration8.FFNonCombinedAlarmMessage = 0
        Me.InputPinConfiguration8.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.InputPinConfiguration8.ForeColor = System.Drawing.Color.Black
        Me.InputPinConfiguration8.InvertPin = False
        Me.InputPinConfiguration8.isNG = True
        Me.InputPinConfiguration8.Location = New System.Drawing.Point(6, 204)
        Me.InputPinConfiguration8.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.InputPinConfiguration8.MonitorTamper = False
        Me.InputPinConfiguration8.Name = "InputPinConfiguration8"
        Me.InputPinConfiguration8.Pin = "8"
        Me.InputPinConfiguration8.protocol = Global.IRISToolbox.InputPinConfiguration.Protocols.SMS
        Me.InputPinConfiguration8.SIAActivationPrompt = "Activation Message"
        Me.InputPinConfiguration8.SIADeactivationPrompt = "Deactivation Message"
        Me.InputPinConfiguration8.SIAMessage = "_"
        Me.InputPinConfiguration8.SIANonCombinedAlarmMessage = ""
        Me.InputPinConfiguration8.SIANonCombinedRestoreMessage = ""
        Me.InputPinConfiguration8.Size = New System.Drawing.Size(664, 22)
        Me.InputPinConfiguration8.SMSAlarmMessage = "'Restore"
        Me.InputPinConfiguration8.smsDisabled = False
        Me.InputPinConfiguration8.SMSMessagePrompt = "Message"
        Me.InputPinConfiguration8.SMSMessageRestore = "Message"
        Me.InputPinConfiguration8.SMSNonCombinedAlarmMessage = ""
        Me.InputPinConfiguration8.SMSNonCombinedRestoreMessage = "Restore"
        Me.InputPinConfiguration8.SMSNumber = ""
        Me.InputPinConfiguration8.SMSPhonePrompt = "Telephone Number"
        Me.InputPinConfiguration8.TabIndex = 7
        Me.InputPinConfiguration8.Visible = False
        Me.InputPinConfiguration9.AlarmMessageEnabled = True
        Me.InputPinConfiguration9.CIDEventPrompt = "Event"
        Me.InputPinConfiguration9.CIDGroupPrompt = "Group"
        Me.InputPinConfiguration9.CIDMessage = ""
        Me.InputPinConfiguration9.CIDNonCombinedMessage = ""
        Me.InputPinConfiguration9.CIDZonePrompt = "Zone"
        Me.InputPinConfiguration9.EnablePin = False
        Me.InputPinConfiguration9.FFAlarmMessage = 0
        Me.InputPinConfiguration9.FFNonCombinedAlarmMessage = 0
        Me.InputPinConfiguration9.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.InputPinConfiguration9.ForeColor = System.Drawing.Color.Black
        Me.InputPinConfiguration9.InvertPin = False
        Me.InputPinConfiguration9.isNG = True
        Me.InputPinConfiguration9.Location = New System.Drawing.Point(6, 226)
        Me.InputPinConfiguration9.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.InputPinConfiguration9.MonitorTamper = False
        Me.InputPinConfiguration9.Name = "InputPinConfiguration9"
        Me.InputPinConfiguration9.Pin = "9"
        Me.InputPinConfiguration9.protocol = Global.IRISToolbox.InputPinConfiguration.Protocols.SMS
        Me.InputPinConfiguration9.SIAActivationPrompt = "Activation Message"
        Me.InputPinConfiguration9.SIADeactivationPrompt = "Deactivation Message"
        Me.InputPinConfiguration9.SIAMessage = "_"
        Me.InputPinConfiguration9.SIANonCombinedAlarmMessage = ""
        Me.InputPinConfiguration9.SIANonCombinedRestoreMessage = ""
        Me.InputPinConfiguration9.Size = New System.Drawing.Size(664, 22)
        Me.InputPinConfiguration9.SMSAlarmMessage = "'Restore"
        Me.InputPinConfiguration9.smsDisabled = False
        Me.InputPinConfiguration9.SMSMessagePrompt = "Message"
        Me.InputPinConfiguration9.SMSMessageRestore = "Message"
        Me.InputPinConfiguration9.SMSNonCombinedAlarmMessage = ""
        Me.InputPinConfiguration9.SMSNonCombinedRestoreMessage = "Restore"
        Me.InputPinConfiguration9.SMSNumber = ""
        Me.InputPinConfiguration9.SMSPhonePrompt = "Telephone Number"
        Me.InputPinConfiguration9.TabIndex = 8
        Me.InputPinConfiguration9.Visible = False
        Me.InputPinConfiguration10.AlarmMessageEnabled = True
        Me.InputPinConfiguration10.CIDEventPrompt = "Event"
        Me.InputPinConfiguration10.CIDGroupPrompt = "Group"
        Me.InputPinConfiguration10.CIDMessage = ""
        Me.InputPinConfiguration10.CIDNonCombinedMessage = ""
        Me.InputPinConfiguration10.CIDZonePrompt = "Zone"
        Me.InputPinConfiguration10.EnablePin = False
        Me.InputPinConfiguration10.FFAlarmMessage = 0
        Me.InputPinConfiguration10.FFNonCombinedAlarmMessage = 0
        Me.InputPinConfiguration10.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.InputPinConfiguration10.ForeColor = System.Drawing.Color.Black
        Me.InputPinConfiguration10.InvertPin = False
        Me.InputPinConfiguration10.isNG = True
        Me.InputPinConfiguration10.Location = New System.Drawing.Point(6, 248)
        Me.InputPinConfiguration10.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.InputPinConfiguration10.MonitorTamper = False
        Me.InputPinConfiguration10.Name = "InputPinConfiguration10"
        Me.InputPinConfiguration10.Pin = "10"
        Me.InputPinConfiguration10.protocol = Global.IRISToolbox.InputPinConfiguration.Protocols.SMS
        Me.InputPinConfiguration10.SIAActivationPrompt = "Activation Message"
        Me.InputPinConfiguration10.SIADeactivationPrompt = "Deactivation Message"
        Me.InputPinConfiguration10.SIAMessage = "_"
        Me.InputPinConfiguration10.SIANonCombinedAlarmMessage = ""
        Me.InputPinConfiguration10.SIANonCombinedRestoreMessage = ""
        Me.InputPinConfiguration10.Size = New System.Drawing.Size(664, 22)
        Me.InputPinConfiguration10.SMSAlarmMessage = "'Restore"
        Me.InputPinConfiguration10.smsDisabled = False
        Me.InputPinConfiguration10.SMSMessagePrompt = "Message"
        Me.InputPinConfiguration10.SMSMessageRestore = "Message"
        Me.InputPinConfiguration10.SMSNonCombinedAlarmMessage = ""
        Me.InputPinConfiguration10.SMSNonCombinedRestoreMessage = "Restore"
        Me.InputPinConfiguration10.SMSNumber = ""
        Me.InputPinConfiguration10.SMSPhonePrompt = "Telephone Number"
        Me.InputPinConfiguration10.TabIndex = 9
        Me.InputPinConfiguration10.Visible = False
        Me.InputPinConfiguration11.AlarmMessageEnabled = True
        Me.InputPinConfiguration11.CIDEventPrompt = "Event"
        Me.InputPinConfiguration11.CIDGroupPrompt = "Group"
        Me.InputPinConfiguration11.CIDMessage = ""
        Me.InputPinConfiguration11.CIDNonCombinedMessage = ""
        Me.InputPinConfiguration11.CIDZonePrompt = "Zone"
        Me.InputPinConfiguration11.EnablePin = False
        Me.InputPinConfiguration11.FFAlarmMessage = 0
        Me.InputPinConfiguration11.FFNonCombinedAlarmMessage = 0
        Me.InputPinConfiguration11.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.InputPinConfiguration11.ForeColor = System.Drawing.Color.Black
        Me.InputPinConfiguration11.InvertPin = False
        Me.InputPinConfiguration11.isNG = True
        Me.InputPinConfiguration11.Location = New System.Drawing.Point(6, 270)
        Me.InputPinConfiguration11.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.InputPinConfiguration11.MonitorTamper = False
        Me.InputPinConfiguration11.Name = "InputPinConfiguration11"
        Me.InputPinConfiguration11.Pin = "11"
        Me.InputPinConfiguration11.protocol = Global.IRISToolbox.InputPinConfiguration.Protocols.SMS
        Me.InputPinConfiguration11.SIAActivationPrompt = "Activation Message"
        Me.InputPinConfiguration11.SIADeactivationPrompt = "Deactivation Message"
        Me.InputPinConfiguration11.SIAMessage = "_"
        Me.InputPinConfiguration11.SIANonCombinedAlarmMessage = ""
        Me.InputPinConfiguration11.SIANonCombinedRestoreMessage = ""
        Me.InputPinConfiguration11.Size = New System.Drawing.Size(664, 22)
        Me.InputPinConfiguration11.SMSAlarmMessage = "'Restore"
        Me.InputPinConfiguration11.smsDisabled = False
        Me.InputPinConfiguration11.SMSMessagePrompt = "Message"
        Me.InputPinConfiguration11.SMSMessageRestore = "Message"
        Me.InputPinConfiguration11.SMSNonCombinedAlarmMessage = ""
        Me.InputPinConfiguration11.SMSNonCombinedRestoreMessage = "Restore"
        Me.InputPinConfiguration11.SMSNumber = ""
        Me.InputPinConfiguration11.SMSPhonePrompt = "Telephone Number"
        Me.InputPinConfiguration11.TabIndex = 10
        Me.InputPinConfiguration11.Visible = False
        Me.InputPinConfiguration12.AlarmMessageEnabled = True
        Me.InputPinConfiguration12.CIDEventPrompt = "Event"
        Me.InputPinConfiguration12.CIDGroupPrompt = "Group"
        Me.InputPinConfiguration12.CIDMessage = ""
        Me.InputPinConfiguration12.CIDNonCombinedMessage = ""
        Me.InputPinConfiguration12.CIDZonePrompt = "Zone"
        Me.InputPinConfiguration12.EnablePin = False
        Me.InputPinConfiguration12.FFAlarmMessage = 0
        Me.InputPinConfiguration12.FFNonCombinedAlarmMessage = 0
        Me.InputPinConfiguration12.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.InputPinConfiguration12.ForeColor = System.Drawing.Color.Black
        Me.InputPinConfiguration12.InvertPin = False
        Me.InputPinConfiguration12.isNG = True
        Me.InputPinConfiguration12.Location = New System.Drawing.Point(6, 292)
        Me.InputPinConfiguration12.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.InputPinConfiguration12.MonitorTamper = False
        Me.InputPinConfiguration12.Name = "InputPinConfiguration12"
        Me.InputPinConfiguration12.Pin = "12"
        Me.InputPinConfiguration12.protocol = Global.IRISToolbox.InputPinConfiguration.Protocols.SMS
        Me.InputPinConfiguration12.SIAActivationPrompt = "Activation Message"
        Me.InputPinConfiguration12.SIADeactivationPrompt = "Deactivation Message"
        Me.InputPinConfiguration12.SIAMessage = "_"
        Me.InputPinConfiguration12.SIANonCombinedAlarmMessage = ""
        Me.InputPinConfiguration12.SIANonCombinedRestoreMessage = ""
        Me.InputPinConfiguration12.Size = New System.Drawing.Size(664, 22)
        Me.InputPinConfiguration12.SMSAlarmMessage = "'Restore"
        Me.InputPinConfiguration12.smsDisabled = False
        Me.InputPinConfiguration12.SMSMessagePrompt = "Message"
        Me.InputPinConfiguration12.SMSMessageRestore = "Message"
        Me.InputPinConfiguration12.SMSNonCombinedAlarmMessage = ""
        Me.InputPinConfiguration12.SMSNonCombinedRestoreMessage = "Restore"
        Me.InputPinConfiguration12.SMSNumber = ""
        Me.InputPinConfiguration12.SMSPhonePrompt = "Telephone Number"
        Me.InputPinConfiguration12.TabIndex = 11
        Me.InputPinConfiguration12.Visible = False
        Me.InputPinConfiguration13.AlarmMessageEnabled = True
        Me.InputPinConfiguration13.CIDEventPrompt = "Event"
        Me.InputPinConfiguration13.CIDGroupPrompt = "Group"
        Me.InputPinConfiguration13.CIDMessage = ""
        Me.InputPinConfiguration13.CIDNonCombinedMessage = ""
        Me.InputPinConfiguration13.CIDZonePrompt = "Zone"
        Me.InputPinConfiguration13.EnablePin = False
        Me.InputPinConfiguration13.FFAlarmMessage = 0
        Me.InputPinConfiguration13.FFNonCombinedAlarmMessage = 0
        Me.InputPinConfiguration13.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.InputPinConfiguration13.ForeColor = System.Drawing.Color.Black
        Me.InputPinConfiguration13.InvertPin = False
        Me.InputPinConfiguration13.isNG = True
        Me.InputPinConfiguration13.Location = New System.Drawing.Point(6, 314)
        Me.InputPinConfiguration13.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.InputPinConfiguration13.MonitorTamper = False
        Me.InputPinConfiguration13.Name = "InputPinConfiguration13"
        Me.InputPinConfiguration13.Pin = "13"
        Me.InputPinConfiguration13.protocol = Global.IRISToolbox.InputPinConfiguration.Protocols.SMS
        Me.InputPinConfiguration13.SIAActivationPrompt = "Activation Message"
        Me.InputPinConfiguration13.SIADeactivationPrompt = "Deactivation Message"
        Me.InputPinConfiguration13.SIAMessage = "_"
        Me.InputPinConfiguration13.SIANonCombinedAlarmMessage = ""
        Me.InputPinConfiguration13.SIANonCombinedRestoreMessage = ""
        Me.InputPinConfiguration13.Size = New System.Drawing.Size(664, 22)
        Me.InputPinConfiguration13.SMSAlarmMessage = "'Restore"
        Me.InputPinConfiguration13.smsDisabled = False
        Me.InputPinConfiguration13.SMSMessagePrompt = "Message"
        Me.InputPinConfiguration13.SMSMessageRestore = "Message"
        Me.InputPinConfiguration13.SMSNonCombinedAlarmMessage = ""
        Me.InputPinConfiguration13.SMSNonCombinedRestoreMessage = "Restore"
        Me.InputPinConfiguration13.SMSNumber = ""
        Me.InputPinConfiguration13.SMSPhonePrompt = "Telephone Number"
        Me.InputPinConfiguration13.TabIndex = 12
        Me.InputPinConfiguration13.Visible = False
        Me.InputPinConfiguration14.AlarmMessageEnabled = True
        Me.InputPinConfiguration14.CIDEventPrompt = "Event"
        Me.InputPinConfiguration14.CIDGroupPrompt = "Group"
        Me.InputPinConfiguration14.CIDMessage = ""
        Me.InputPinConfiguration14.CIDNonCombinedMessage = ""
        Me.InputPinConfiguration14.CIDZonePrompt = "Zone"
        Me.InputPinConfiguration14.EnablePin = False
        Me.InputPinConfiguration14.FFAlarmMessage = 0
        Me.InputPinConfiguration14.FFNonCombinedAlarmMessage = 0
        Me.InputPinConfiguration14.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.InputPinConfiguration14.ForeColor = System.Drawing.Color.Black
        Me.InputPinConfiguration14.InvertPin = False
        Me.InputPinConfiguration14.isNG = True
        Me.InputPinConfiguration14.Location = New System.Drawing.Point(6, 336)
        Me.InputPinConfiguration14.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.InputPinConfiguration14.MonitorTamper = False
        Me.InputPinConfiguration14.Name = "InputPinConfiguration14"
        Me.InputPinConfiguration14.Pin = "14"
        Me.InputPinConfiguration14.protocol = Global.IRISToolbox.InputPinConfiguration.Protocols.SMS
        Me.InputPinConfiguration14.SIAActivationPrompt = "Activation Message"
        Me.InputPinConfiguration14.SIADeactivationPrompt = "Deactivation Message"
        Me.InputPinConfiguration14.SIAMessage = "_"
        Me.InputPinConfiguration14.SIANonCombinedAlarmMessage = ""
        Me.InputPinConfiguration14.SIANonCombinedRestoreMessage = ""
        Me.InputPinConfiguration14.Size = New System.Drawing.Size(664, 22)
        Me.InputPinConfiguration14.SMSAlarmMessage = "'Restore"
        Me.InputPinConfiguration14.smsDisabled = False
        Me.InputPinConfiguration14.SMSMessagePrompt = "Message"
        Me.InputPinConfiguration14.SMSMessageRestore = "Message"
        Me.InputPinConfiguration14.SMSNonCombinedAlarmMessage = ""
        Me.InputPinConfiguration14.SMSNonCombinedRestoreMessage = "Restore"
        Me.InputPinConfiguration14.SMSNumber = ""
        Me.InputPinConfiguration14.SMSPhonePrompt = "Telephone Number"
        Me.InputPinConfiguration14.TabIndex = 13
        Me.InputPinConfiguration14.Visible = False
        Me.InputPinConfiguration15.AlarmMessageEnabled = True
        Me.InputPinConfiguration15.CIDEventPrompt = "Event"
        Me.InputPinConfiguration15.CIDGroupPrompt = "Group"
        Me.InputPinConfiguration15.CIDMessage = ""
        Me.InputPinConfiguration15.CIDNonCombinedMessage = ""
        Me.InputPinConfiguration15.CIDZonePrompt = "Zone"
        Me.InputPinConfiguration15.EnablePin = False
        Me.InputPinConfiguration15.FFAlarmMessage = 0
        Me.InputPinConfiguration15.FFNonCombinedAlarmMessage = 0
        Me.InputPinConfiguration15.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.InputPinConfiguration15.ForeColor = System.Drawing.Color.Black
        Me.InputPinConfiguration15.InvertPin = False
        Me.InputPinConfiguration15.isNG = True
        Me.InputPinConfiguration15.Location = New System.Drawing.Point(6, 358)
        Me.InputPinConfiguration15.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.InputPinConfiguration15.MonitorTamper = False
        Me.InputPinConfiguration15.Name = "InputPinConfiguration15"
        Me.InputPinConfiguration15.Pin = "15"
        Me.InputPinConfiguration15.protocol = Global.IRISToolbox.InputPinConfiguration.Protocols.SMS
        Me.InputPinConfiguration15.SIAActivationPrompt = "Activation Message"
        Me.InputPinConfiguration15.SIADeactivationPrompt = "Deactivation Message"
        Me.InputPinConfiguration15.SIAMessage = "_"
        Me.InputPinConfiguration15.SIANonCombinedAlarmMessage = ""
        Me.InputPinConfiguration15.SIANonCombinedRestoreMessage = ""
        Me.InputPinConfiguration15.Size = New System.Drawing.Size(664, 22)
        Me.InputPinConfiguration15.SMSAlarmMessage = "'Restore"
        Me.InputPinConfiguration15.smsDisabled = False
        Me.InputPinConfiguration15.SMSMessagePrompt = "Message"
        Me.InputPinConfiguration15.SMSMessageRestore = "Message"
        Me.InputPinConfiguration15.SMSNonCombinedAlarmMessage = ""
        Me.InputPinConfiguration15.SMSNonCombinedRestoreMessage = "Restore"
        Me.InputPinConfiguration15.SMSNumber = ""
        Me.InputPinConfiguration15.SMSPhonePrompt = "Telephone Number"
        Me.InputPinConfiguration15.TabIndex = 14
        Me.InputPinConfiguration15.Visible = False
        Me.InputPinConfiguration16.AlarmMessageEnabled = True
        Me.InputPinConfiguration16.CIDEventPrompt = "Event"
        Me.InputPinConfiguration16.CIDGroupPrompt = "Group"
        Me.InputPinConfiguration16.CIDMessage = ""
        Me.InputPinConfiguration16.CIDNonCombinedMessage = ""
        Me.InputPinConfiguration16.CIDZonePrompt = "Zone"
        Me.InputPinConfiguration16.EnablePin = False
        Me.InputPinConfiguration16.FFAlarmMessage = 0
        Me.InputPinConfiguration16.FFNonCombinedAlarmMessage = 0
        Me.InputPinConfiguration16.Font = New System.Drawing.Font("Arial", 9.0!)
        Me.InputPinConfiguration16.ForeColor = System.Drawing.Color.Black
        Me.InputPinConfiguration16.InvertPin = False
        Me.InputPinConfiguration16.isNG = True
        Me.InputPinConfiguration16.Location = New System.Drawing.Point(6, 380)
        Me.InputPinConfiguration16.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.InputPinConfiguration16.MonitorTamper = False
        Me.InputPinConfiguration16.Name = "InputPinConfiguration16"
        Me.InputPinConfiguration16.Pin = "16"
        Me.InputPinConfiguration16.protocol = Global.IRISToolbox.InputPinConfiguration.Protocols.SMS
        Me.InputPinConfiguration16.SIAActivationPrompt = "Activation Message"
        Me.InputPinConfiguration16.SIADeactivationPrompt = "Deactivation Message"
        Me.InputPinConfiguration16.SIAMessage = "_"
        Me.InputPinConfiguration16.SIANonCombinedAlarmMessage = ""
        Me.InputPinConfiguration16.SIANonCombinedRestoreMessage = ""
        Me.InputPinConfiguration16.Size = New System.Drawing.Size(664, 22)
        Me.InputPinConfiguration16.SMSAlarmMessage = "'Restore"
        Me.InputPinConfiguration16.smsDisabled = False
        Me.InputPinConfiguration16.SMSMessagePrompt = "Message"
        Me.InputPinConfiguration16.SMSMessageRestore = "Message"
        Me.InputPinConfiguration16.SMSNonCombinedAlarmMessage = ""
        Me.InputPinConfiguration16.SMSNonCombinedRestoreMessage = "Restore"
        Me.InputPinConfiguration16.SMSNumber = ""
        Me.InputPinConfiguration16.SMSPhonePrompt = "Telephone Number"
        Me.InputPinConfiguration16.TabIndex = 15
        Me.InputPinConfiguration16.Visible = False
        '
        'FrmConfiguration
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.White
        Me.BackgroundImageLayout = System.Windows.Forms.ImageLayout.None
        Me.ClientSize = New System.Drawing.Size(1284, 872)
        Me.Controls.Add(Me.LabelConfigurationToolBoxLogo)
        Me.Controls.Add(Me.PictureBoxToolboxLogo)
        Me.Controls.Add(Me.PictureBoxCompanyLogo)
        Me.Controls.Add(Me.PictureBoxConfigurationBanner)
        Me.Controls.Add(Me.TabControl)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(840, 438)
        Me.Name = "FrmConfiguration"
        Me.SizeGripStyle = System.Windows.Forms.SizeGripStyle.Hide
        Me.Text = "Account : [AccountName] | Model : [Dialler Model]"
        Me.TabControl.ResumeLayout(False)
        Me.TabPagePassword.ResumeLayout(False)
        Me.TabPagePassword.PerformLayout()
        Me.GroupBoxPassword.ResumeLayout(False)
        Me.GroupBoxPassword.PerformLayout()
        Me.TabPageServiceMode.ResumeLayout(False)
        Me.TabPageServiceMode.PerformLayout()
        Me.TabPageCommunications.ResumeLayout(False)
        Me.GroupBoxIncomingTCP.ResumeLayout(False)
        Me.GroupBoxIncomingTCP.PerformLayout()
        Me.GroupBoxCellularGeneral.ResumeLayout(False)
        Me.GroupBoxCellularGeneral.PerformLayout()
        Me.GroupBoxComEth2.ResumeLayout(False)
        Me.GroupBoxComEth2.PerformLayout()
        Me.GroupBoxNetworkInterfaces.ResumeLayout(False)
        Me.GroupBoxNetworkInterfaces.PerformLayout()
        Me.GroupBoxIP.ResumeLayout(False)
        Me.GroupBoxIP.PerformLayout()
        Me.GroupBoxARCInformation.ResumeLayout(False)
        Me.GroupBoxARCInformation.PerformLayout()
        Me.GroupBoxWifiInformation.ResumeLayout(False)
        Me.GroupBoxWifiInformation.PerformLayout()
        Me.GroupBoxISDNInformation.ResumeLayout(False)
        Me.GroupBoxISDNInformation.PerformLayout()
        Me.GroupBoxGPRSInformation.ResumeLayout(False)
        Me.GroupBoxGPRSInformation.PerformLayout()
        Me.GroupBoxStatus.ResumeLayout(False)
        Me.GroupBoxStatus.PerformLayout()
        CType(Me.ImageEthStat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImagePollStat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageGPRSStat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageDialStat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImagePSTNStat, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.ImageWiFiStat, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageDc09Transmission.ResumeLayout(False)
        Me.GroupBoxTerminal.ResumeLayout(False)
        Me.GroupBoxTerminal.PerformLayout()
        Me.GroupBoxConnectionReporting.ResumeLayout(False)
        Me.GroupBoxConnectionReporting.PerformLayout()
        Me.GroupBoxDc09TxPolling.ResumeLayout(False)
        Me.GroupBoxDc09TxPolling.PerformLayout()
        Me.GroupBoxDc09TxReceivers.ResumeLayout(False)
        Me.GroupBoxDc09TxReceivers.PerformLayout()
        Me.TabPagePanelInterface.ResumeLayout(False)
        Me.GroupBoxExtraFeatures.ResumeLayout(False)
        Me.GroupBoxExtraFeatures.PerformLayout()
        Me.GroupBoxCom.ResumeLayout(False)
        Me.GroupBoxCom.PerformLayout()
        Me.GroupBoxPanelEthernet2.ResumeLayout(False)
        Me.GroupBoxPanelEthernet2.PerformLayout()
        Me.GroupBoxDc09Receiver.ResumeLayout(False)
        Me.GroupBoxDc09Receiver.PerformLayout()
        Me.GroupBoxRS2322.ResumeLayout(False)
        Me.GroupBoxRS2322.PerformLayout()
        Me.GroupBoxRS2321.ResumeLayout(False)
        Me.GroupBoxRS2321.PerformLayout()
        Me.GroupBoxRS485Interface.ResumeLayout(False)
        Me.GroupBoxRS485Interface.PerformLayout()
        Me.PanelRS485EmulationMode.ResumeLayout(False)
        Me.PanelRS485EmulationMode.PerformLayout()
        Me.GroupBoxSerialInterface.ResumeLayout(False)
        Me.GroupBoxSerialInterface.PerformLayout()
        Me.GroupBoxDialPort.ResumeLayout(False)
        Me.GroupBoxDialPort.PerformLayout()
        Me.TabPageAlarms.ResumeLayout(False)
        Me.TabPageAlarms.PerformLayout()
        Me.TabPagePins.ResumeLayout(False)
        Me.TabPagePins.PerformLayout()
        Me.GroupBoxDefaultAlarmMessages.ResumeLayout(False)
        Me.GroupBoxFormat.ResumeLayout(False)
        Me.GroupBoxFormat.PerformLayout()
        Me.GroupBoxPinSettings.ResumeLayout(False)
        Me.GroupBoxPinSettings.PerformLayout()
        Me.TabPagePSTN.ResumeLayout(False)
        Me.GroupBoxPSTNAlarms.ResumeLayout(False)
        Me.GroupBoxPSTNAlarms.PerformLayout()
        Me.GroupBoxPSTNPolling.ResumeLayout(False)
        Me.GroupBoxPSTNPolling.PerformLayout()
        Me.TabPageRelays.ResumeLayout(False)
        Me.TabPageRelays.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.GroupBoxRelayFunction.ResumeLayout(False)
        Me.FlowLayoutPanelRelayFunction.ResumeLayout(False)
        Me.GroupBoxRelaysTrouble.ResumeLayout(False)
        Me.GroupBoxRelaysTrouble.PerformLayout()
        Me.GroupBoxNGRelays.ResumeLayout(False)
        Me.GroupBoxNGRelays.PerformLayout()
        Me.FlowLayoutPanel2.ResumeLayout(False)
        Me.GroupBoxRelaySMS.ResumeLayout(False)
        Me.GroupBoxRelaySMS.PerformLayout()
        Me.GroupBoxRelaysInverts.ResumeLayout(False)
        Me.GroupBoxRelaysInverts.PerformLayout()
        Me.GroupBoxRelayFollowers.ResumeLayout(False)
        Me.GroupBoxRelayFollowers.PerformLayout()
        Me.TabPageMessaging.ResumeLayout(False)
        Me.GroupBoxSMSAlarmCall.ResumeLayout(False)
        Me.GroupBoxSMSAlarmCall.PerformLayout()
        Me.GroupBoxSMSLineFail.ResumeLayout(False)
        Me.GroupBoxSMSLineFail.PerformLayout()
        Me.TabPageDiagnostics.ResumeLayout(False)
        Me.TabPageDiagnostics.PerformLayout()
        Me.ContextMenuTerminalScreen.ResumeLayout(False)
        Me.TabPageRemoteMMI.ResumeLayout(False)
        Me.TabPageRemoteMMI.PerformLayout()
        CType(Me.PictureBoxDisplaySmall, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBox2, System.ComponentModel.ISupportInitialize).EndInit()
        Me.TabPageAdditional.ResumeLayout(False)
        Me.GroupBoxNTP.ResumeLayout(False)
        Me.GroupBoxNTP.PerformLayout()
        Me.GroupBoxDefaultKey.ResumeLayout(False)
        Me.GroupBox6.ResumeLayout(False)
        Me.GroupBox5.ResumeLayout(False)
        Me.GroupBox5.PerformLayout()
        Me.GroupBox4.ResumeLayout(False)
        Me.GroupBox4.PerformLayout()
        Me.GroupBox3.ResumeLayout(False)
        Me.TabPageEvent.ResumeLayout(False)
        Me.TabPageEvent.PerformLayout()
        CType(Me.PictureBoxToolboxLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxCompanyLogo, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxConfigurationBanner, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

End Class
