' Collects the DC-09 transmitter settings from the configuration form and writes them to the
' connected device as AT commands. ValidateDc09TxData copies each control's value into
' DesiredDeviceInfo and rejects bad addresses, hex fields and key lengths. UpdateDc09TxData reads
' those same DesiredDeviceInfo fields and sends them one command at a time through comms,
' advancing a progress bar for each reply that contains OK. The writer sends whatever
' DesiredDeviceInfo holds, so the validator has to run first for the form's edits to reach the
' device, and a False result from it can leave DesiredDeviceInfo partly updated. Both methods skip
' their work when Features.SupportsDc09Transmitter is False.
Option Explicit On

Imports IRISToolbox.CommsModule
Imports System.Net.Sockets

Partial Public Class FrmConfiguration
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Sends thirty settings in a fixed order. A command whose reply lacks OK is not retried or
    ''' reported: the sequence just moves on, so the only sign of a rejected setting is a progress
    ''' bar that stops short. Any exception ends the sequence part-way, and the commands already
    ''' sent are not undone here.
    ''' </summary>
    Private Sub UpdateDc09TxData()
        Try

            If Features.SupportsDc09Transmitter = True Then
                Dim numberOfSettingsToWrite As Integer = 30
                ' Disabling the tabs stops the user from switching pages or editing controls while
                ' the commands run. The tabs are re-enabled both at the end and in the Catch.
                TabControl.Enabled = False
                ProgressBarDc09TxInterface.Maximum = 100
                ProgressBarDc09TxInterface.Value = 0
                ProgressBarDc09TxInterface.Visible = True
                ' Each call overwrites the form's ReceiveData, so each OK test sees only the reply
                ' to the command just sent. Text values such as addresses, the key, the hex
                ' numbers and the message strings are wrapped in double quotes (each """ in a
                ' literal yields one quote character). Ports, periods, delays and the encryption
                ' value are sent bare, and every command ends with CR LF.
                With comms
                    ReceiveData = .SendCommand("AT%i138=""" & DesiredDeviceInfo.Dc09TxMainIPReceiverAddress & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") = True Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If
                    ReceiveData = .SendCommand("AT%I142=" & DesiredDeviceInfo.Dc09TxMainIPReceiverTcpPort & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    ' InStr(...) > 0 and Contains both look for OK anywhere in the reply. They
                    ' differ only if the reply were Nothing: InStr returns 0, but Contains would
                    ' throw into the Catch.
                    If InStr(ReceiveData, "OK") > 0 Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If
                    ReceiveData = .SendCommand("AT%i139=""" & DesiredDeviceInfo.Dc09TxMainCellularReceiverAddress & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") = True Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If
                    ReceiveData = .SendCommand("AT%I143=" & DesiredDeviceInfo.Dc09TxMainCellularReceiverTcpPort & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If InStr(ReceiveData, "OK") > 0 Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If
                    ReceiveData = .SendCommand("AT%i140=""" & DesiredDeviceInfo.Dc09TxBackupIPReceiverAddress & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") = True Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If
                    ReceiveData = .SendCommand("AT%I144=" & DesiredDeviceInfo.Dc09TxBackupIPReceiverTcpPort & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If InStr(ReceiveData, "OK") > 0 Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If

                    ' Booleans are sent as 1 or 0. Both branches fill ReceiveData, so the single
                    ' OK test after the If covers either command.
                    If DesiredDeviceInfo.Dc09TxBackupIPReceiverEnabled = True Then
                        ReceiveData = .SendCommand("AT%I161=1" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    Else
                        ReceiveData = .SendCommand("AT%I161=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    End If

                    If ReceiveData.Contains("OK") = True Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If
                    ReceiveData = .SendCommand("AT%i141=""" & DesiredDeviceInfo.Dc09TxBackupCellularReceiverAddress & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") = True Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If
                    ReceiveData = .SendCommand("AT%I145=" & DesiredDeviceInfo.Dc09TxBackupCellularReceiverTcpPort & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If InStr(ReceiveData, "OK") > 0 Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If

                    If DesiredDeviceInfo.Dc09TxBackupCellularReceiverEnabled = True Then
                        ReceiveData = .SendCommand("AT%I162=1" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    Else
                        ReceiveData = .SendCommand("AT%I162=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    End If
                    If ReceiveData.Contains("OK") = True Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If
                    ReceiveData = .SendCommand("AT%I148=" & DesiredDeviceInfo.Dc09TxPrimaryPollingPeriod & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If InStr(ReceiveData, "OK") > 0 Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If
                    ReceiveData = .SendCommand("AT%I149=" & DesiredDeviceInfo.Dc09TxBackgroundPollingPeriod & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If InStr(ReceiveData, "OK") > 0 Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If

                    ReceiveData = .SendCommand("AT%I163=" & DesiredDeviceInfo.Dc09TxPrimaryReportingDelay & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If InStr(ReceiveData, "OK") > 0 Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If
                    ReceiveData = .SendCommand("AT%I164=" & DesiredDeviceInfo.Dc09TxBackgroundReportingDelay & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If InStr(ReceiveData, "OK") > 0 Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If
                    ReceiveData = .SendCommand("AT%I146=" & DesiredDeviceInfo.Dc09TxEncryption & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If InStr(ReceiveData, "OK") > 0 Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If
                    ReceiveData = .SendCommand("AT%I147=""" & DesiredDeviceInfo.Dc09TxEncryptionKey & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If InStr(ReceiveData, "OK") > 0 Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If
                    ReceiveData = .SendCommand("AT%I150=""" & DesiredDeviceInfo.Dc09TxAccountPrefix & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If InStr(ReceiveData, "OK") > 0 Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If
                    ReceiveData = .SendCommand("AT%I151=""" & DesiredDeviceInfo.Dc09TxReceiverNumber & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If InStr(ReceiveData, "OK") > 0 Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If

                    ' The twelve ^A, ^B and ^E commands come in groups of three per channel.
                    ' Suffixes 61 to 64 go with main IP, main cellular, backup IP and backup
                    ' cellular in that order. Each group sends the alarm message, then the restore
                    ' message, then the 1/0 enable flag.
                    ReceiveData = .SendCommand("AT^A61=""" & DesiredDeviceInfo.Dc09TxIPMainChannelAlarmMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") = True Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If
                    ReceiveData = .SendCommand("AT^B61=""" & DesiredDeviceInfo.Dc09TxIPMainChannelRestoreMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") = True Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If

                    If DesiredDeviceInfo.Dc09TxIPMainChannelStateMessageEnabled = True Then
                        ReceiveData = .SendCommand("AT^E61=1" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    Else
                        ReceiveData = .SendCommand("AT^E61=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    End If
                    If ReceiveData.Contains("OK") = True Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If

                    ReceiveData = .SendCommand("AT^A62=""" & DesiredDeviceInfo.Dc09TxCellularMainChannelAlarmMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") = True Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If
                    ReceiveData = .SendCommand("AT^B62=""" & DesiredDeviceInfo.Dc09TxCellularMainChannelRestoreMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") = True Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If

                    If DesiredDeviceInfo.Dc09TxCellularMainChannelStateMessageEnabled = True Then
                        ReceiveData = .SendCommand("AT^E62=1" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    Else
                        ReceiveData = .SendCommand("AT^E62=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    End If
                    If ReceiveData.Contains("OK") = True Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If

                    ReceiveData = .SendCommand("AT^A63=""" & DesiredDeviceInfo.Dc09TxIPBackupChannelAlarmMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") = True Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If
                    ReceiveData = .SendCommand("AT^B63=""" & DesiredDeviceInfo.Dc09TxIPBackupChannelRestoreMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") = True Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If

                    If DesiredDeviceInfo.Dc09TxIPBackupChannelStateMessageEnabled = True Then
                        ReceiveData = .SendCommand("AT^E63=1" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    Else
                        ReceiveData = .SendCommand("AT^E63=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    End If
                    If ReceiveData.Contains("OK") = True Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If

                    ReceiveData = .SendCommand("AT^A64=""" & DesiredDeviceInfo.Dc09TxCellularBackupChannelAlarmMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") = True Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If
                    ReceiveData = .SendCommand("AT^B64=""" & DesiredDeviceInfo.Dc09TxCellularBackupChannelRestoreMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") = True Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If
                    If DesiredDeviceInfo.Dc09TxCellularBackupChannelStateMessageEnabled = True Then
                        ReceiveData = .SendCommand("AT^E64=1" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    Else
                        ReceiveData = .SendCommand("AT^E64=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    End If

                    If ReceiveData.Contains("OK") = True Then
                        ProgressBarDc09TxInterface.Increment(100 / numberOfSettingsToWrite)
                    End If

                End With

                ' On success the bar is hidden and the tabs re-enabled. Its Value is left where it
                ' stopped and is reset to 0 only at the next start.
                ProgressBarDc09TxInterface.Maximum = 100
                ProgressBarDc09TxInterface.Visible = False
                TabControl.Enabled = True
            End If
        Catch ex As Exception
            ' Logs the exception, then restores the same UI state as the success path so the form
            ' is usable again. Value is not reset here either, and nothing records which settings
            ' reached the device before the failure.
            log.ErrorLogging(ex, "")
            ProgressBarDc09TxInterface.Visible = False
            TabControl.Enabled = True
            MsgBox("Writing the DC-09 transmitter settings to the device failed.")
        End Try
    End Sub

    ''' <summary>
    ''' Returns True when every checked field passes or when the device lacks DC-09 support. It
    ''' returns False at the first rejected address, hex field or key length, or on any exception.
    ''' Because it stops at the first failure, DesiredDeviceInfo fields earlier in the order are
    ''' already overwritten while later ones keep their old values. Port and period range errors
    ''' only show a message and do not make it return False.
    ''' </summary>
    Private Function ValidateDc09TxData() As Boolean
        Try

            ' With DC-09 unsupported, nothing is read and execution falls through to Return True.
            If Features.SupportsDc09Transmitter Then
                'Main IP
                With DesiredDeviceInfo

                    ' RTrim drops trailing spaces only, so leading spaces reach
                    ' validation.ValidateIPConverttoNonDotted unchanged.
                    .Dc09TxMainIPReceiverAddress = RTrim(TextBoxDc09TxIpMainAddress.Text)
                    If validation.ValidateIPConverttoNonDotted(.Dc09TxMainIPReceiverAddress) = False Then
                        ' On rejection the field gets a placeholder of twelve zeros, and the text
                        ' box is overwritten with Invalid IP in place of the user's entry.
                        .Dc09TxMainIPReceiverAddress = "000000000000"
                        TextBoxDc09TxIpMainAddress.Text = "Invalid IP"
                        Return False
                    End If

                    ' Assigning the text to an Integer converts it implicitly, so empty or
                    ' non-numeric text throws InvalidCastException. That lands in the Catch, which
                    ' logs it and returns False.
                    Dim Temp As Integer = TextBoxDc09TxIpMainTcpPort.Text
                    ' Only the upper bound is checked. A value such as 65536 shows the message,
                    ' but validation continues and the port field keeps its previous value.
                    If Temp <= 65535 Then
                        .Dc09TxMainIPReceiverTcpPort = Temp
                    Else
                        MsgBox("Invalid data detected. Port must be less than 65536.")
                    End If

                    'Main Cellular
                    .Dc09TxMainCellularReceiverAddress = RTrim(TextBoxDc09TxCellularMainAddress.Text)
                    If validation.ValidateIPConverttoNonDotted(.Dc09TxMainCellularReceiverAddress) = False Then
                        .Dc09TxMainCellularReceiverAddress = "000000000000"
                        TextBoxDc09TxCellularMainAddress.Text = "Invalid IP"
                        Return False
                    End If

                    Temp = TextBoxDc09TxCellularMainTcpPort.Text
                    If Temp <= 65535 Then
                        .Dc09TxMainCellularReceiverTcpPort = Temp
                    Else
                        MsgBox("Invalid data detected. Port must be less than 65536.")
                    End If

                    'Backup IP Receiver

                    .Dc09TxBackupIPReceiverAddress = RTrim(TextBoxDc09TxIpBackupAddress.Text)
                    If validation.ValidateIPConverttoNonDotted(.Dc09TxBackupIPReceiverAddress) = False Then
                        .Dc09TxBackupIPReceiverAddress = "000000000000"
                        TextBoxDc09TxIpBackupAddress.Text = "Invalid IP"
                        Return False
                    End If

                    Temp = TextBoxDc09TxIpBackupTcpPort.Text
                    If Temp <= 65535 Then
                        .Dc09TxBackupIPReceiverTcpPort = Temp
                    Else
                        MsgBox("Invalid data detected. Port must be less than 65536.")
                    End If

                    ' Checkbox states are copied directly, and UpdateDc09TxData sends them as 1 or
                    ' 0.
                    .Dc09TxBackupIPReceiverEnabled = CheckBoxIPBackupReceiverEnabled.Checked

                    'Backup Cellular 
                    .Dc09TxBackupCellularReceiverAddress = RTrim(TextBoxDc09TxCellularBackupAddress.Text)
                    If validation.ValidateIPConverttoNonDotted(.Dc09TxBackupCellularReceiverAddress) = False Then
                        .Dc09TxBackupCellularReceiverAddress = "000000000000"
                        TextBoxDc09TxCellularBackupAddress.Text = "Invalid IP"
                        Return False
                    End If

                    Temp = TextBoxDc09TxCellularBackupTcpPort.Text
                    If Temp <= 65535 Then
                        .Dc09TxBackupCellularReceiverTcpPort = Temp
                    Else
                        MsgBox("Invalid data detected. Port must be less than 65536.")
                    End If

                    .Dc09TxBackupCellularReceiverEnabled = CheckBoxCellularBackupReceiverEnabled.Checked

                    'Polling Period Time In Seconds
                    Dim Temp2 As Integer
                    ' Turns the days, hours, minutes and seconds boxes into one total in seconds;
                    ' for example 1 day, 2 hours, 3 minutes and 4 seconds gives 86400 + 7200 + 180
                    ' + 4 = 93784. CInt throws on empty or non-numeric text. A product past the
                    ' Integer range, such as 30000 days times 86400, raises OverflowException.
                    ' Both go to the Catch.
                    Temp2 = CInt(TextBoxDc09TxPrimaryPollPeriodSeconds.Text) + (CInt(TextBoxDc09TxPrimaryPollPeriodMinutes.Text) * 60) + (CInt(TextBoxDc09TxPrimaryPollPeriodHours.Text) * 60 * 60) + (CInt(TextBoxDc09TxPrimaryPollPeriodDays.Text) * 60 * 60 * 24)
                    ' 3888000 is 45 × 86400, the number of seconds in 45 days, matching the
                    ' message. A larger total shows the message and keeps the previous period
                    ' without returning False.
                    If Temp2 <= 3888000 Then
                        .Dc09TxPrimaryPollingPeriod = Temp2
                    Else
                        MsgBox("Maximum polling period allowed is 45 days.")
                    End If

                    ' Same conversion and 45-day limit, applied to the background polling period.
                    Temp2 = CInt(TextBoxDc09TxBackgroundPollPeriodSeconds.Text) + (CInt(TextBoxDc09TxBackgroundPollPeriodMinutes.Text) * 60) + (CInt(TextBoxDc09TxBackgroundPollPeriodHours.Text) * 60 * 60) + (CInt(TextBoxDc09TxBackgroundPollPeriodDays.Text) * 60 * 60 * 24)
                    If Temp2 <= 3888000 Then
                        .Dc09TxBackgroundPollingPeriod = Temp2
                    Else
                        MsgBox("Maximum polling period allowed is 45 days.")
                    End If

                    'Reporting Delay In Seconds
                    Dim Temp3 As Integer
                    ' The reporting delays use the same seconds total and the same 3888000 limit,
                    ' and reuse the polling-period message text.
                    Temp3 = CInt(TextBoxDc09TxPrimaryReportingDelaySeconds.Text) + (CInt(TextBoxDc09TxPrimaryReportingDelayMinutes.Text) * 60) + (CInt(TextBoxDc09TxPrimaryReportingDelayHours.Text) * 60 * 60) + (CInt(TextBoxDc09TxPrimaryReportingDelayDays.Text) * 60 * 60 * 24)
                    If Temp3 <= 3888000 Then
                        .Dc09TxPrimaryReportingDelay = Temp3
                    Else
                        MsgBox("Maximum polling period allowed is 45 days.")
                    End If
                    Temp3 = CInt(TextBoxDc09TxBackgroundReportingDelaySeconds.Text) + (CInt(TextBoxDc09TxBackgroundReportingDelayMinutes.Text) * 60) + (CInt(TextBoxDc09TxBackgroundReportingDelayHours.Text) * 60 * 60) + (CInt(TextBoxDc09TxBackgroundReportingDelayDays.Text) * 60 * 60 * 24)
                    If Temp3 <= 3888000 Then
                        .Dc09TxBackgroundReportingDelay = Temp3
                    Else
                        MsgBox("Maximum polling period allowed is 45 days.")
                    End If
                    'Encryption Key
                    If IsHex(TextBoxDc09TxEncryptionKey.Text) Then
                        ' The encryption type from the combo box is stored before the key length
                        ' is checked. It therefore stays in DesiredDeviceInfo even when the key is
                        ' then rejected.
                        .Dc09TxEncryption = ComboBoxDc09TxEncryption.SelectedValue
                        Dim KeyLength As Integer = 0
                        ' Types 1, 2 and 3 need 32, 48 and 64 hex characters. At four bits per
                        ' character that is 16, 24 and 32 bytes, or 128, 192 and 256 bits. Any
                        ' other value leaves KeyLength at 0, meaning no key.
                        Select Case ComboBoxDc09TxEncryption.SelectedValue
                            Case 1
                                KeyLength = 32
                            Case 2
                                KeyLength = 48
                            Case 3
                                KeyLength = 64
                        End Select
                        ' With KeyLength 0, an empty key matches and is stored as empty, while a
                        ' non-empty key is cleared after a message and validation goes on. With a
                        ' required length, a wrong length shows the expected count, still stores
                        ' the text, and returns False.
                        If TextBoxDc09TxEncryptionKey.Text.Length = KeyLength Then
                            .Dc09TxEncryptionKey = TextBoxDc09TxEncryptionKey.Text
                        Else
                            If KeyLength > 0 Then
                                MsgBox("Invalid key length - should be " & KeyLength.ToString & " characters.")
                                .Dc09TxEncryptionKey = TextBoxDc09TxEncryptionKey.Text
                                Return False
                            Else
                                MsgBox("Key should be empty, will be cleared.")
                                TextBoxDc09TxEncryptionKey.Text = ""
                                .Dc09TxEncryptionKey = ""
                            End If
                        End If

                    Else
                        ' Non-hex key text is replaced in the box and validation stops. IsHex runs
                        ' before the type is stored, so in this case neither encryption field
                        ' changes.
                        TextBoxDc09TxEncryptionKey.Text = "Invalid - not hex"
                        Return False
                    End If
                    'Line Number (account prefix)
                    If IsHex(TextBoxDc09TxLineNumber.Text) Then
                        ' The account prefix and receiver number must pass IsHex; they are stored
                        ' as text and later sent inside quotes. The first failure replaces the
                        ' text in its box and returns False.
                        .Dc09TxAccountPrefix = TextBoxDc09TxLineNumber.Text
                    Else
                        TextBoxDc09TxLineNumber.Text = "Invalid - not hex"
                        Return False
                    End If
                    'Receiver Number
                    If IsHex(TextBoxDc09TxReceiverNumber.Text) Then
                        .Dc09TxReceiverNumber = TextBoxDc09TxReceiverNumber.Text
                    Else
                        TextBoxDc09TxReceiverNumber.Text = "Invalid - not hex"
                        Return False
                    End If

                    'State Alarms
                    .Dc09TxIPMainChannelAlarmMessage = TextBoxDc09TxIpMainStateAlarmMessage.Text
                    ' The four channels' alarm and restore messages are copied with no checks, and
                    ' their enable flags are later sent as 1 or 0.
                    .Dc09TxIPMainChannelRestoreMessage = TextBoxDc09TxIpMainStateRestoreMessage.Text
                    .Dc09TxIPMainChannelStateMessageEnabled = CheckBoxDc09TxIpMainStateAlarmEnabled.Checked
                    .Dc09TxCellularMainChannelAlarmMessage = TextBoxDc09TxCellularMainStateAlarmMessage.Text
                    .Dc09TxCellularMainChannelRestoreMessage = TextBoxDc09TxCellularMainStateRestoreMessage.Text
                    .Dc09TxCellularMainChannelStateMessageEnabled = CheckBoxDc09TxCellularMainStateAlarmEnabled.Checked

                    .Dc09TxIPBackupChannelAlarmMessage = TextBoxDc09TxIpBackupStateAlarmMessage.Text
                    .Dc09TxIPBackupChannelRestoreMessage = TextBoxDc09TxIpBackupStateRestoreMessage.Text
                    .Dc09TxIPBackupChannelStateMessageEnabled = CheckBoxDc09TxIpBackupStateAlarmEnabled.Checked
                    .Dc09TxCellularBackupChannelAlarmMessage = TextBoxDc09TxCellularBackupStateAlarmMessage.Text
                    .Dc09TxCellularBackupChannelRestoreMessage = TextBoxDc09TxCellularBackupStateRestoreMessage.Text
                    .Dc09TxCellularBackupChannelStateMessageEnabled = CheckBoxDc09TxCellularBackupStateAlarmEnabled.Checked

                End With
            End If
            ' Reached only if nothing above returned False, which includes the case where DC-09
            ' support is off.
            Return True
        Catch Err As Exception
            ' Any exception, such as a failed number conversion or an Integer overflow, is logged
            ' and reported to the caller as a failed validation, with no message shown to the
            ' user.
            log.ErrorLogging(Err, "")
            Return False
        End Try
    End Function

End Class
