' Copies the DC09 transmitter settings held in MyDeviceInfo into the form's controls and decides
' which of them can be edited. Nothing happens unless Features reports DC09 transmitter support.
' The Ethernet controls are enabled only when Ethernet is both enabled on the device and available
' as a feature. The cellular controls and their copy-IP buttons follow the same rule for GPRS.
' Values are then written into the controls whether or not they are enabled, and each stored
' period or delay in seconds is split across day, hour, minute and second boxes.
Partial Public Class FrmConfiguration
    Inherits System.Windows.Forms.Form

#Region "Set options visibility and availibility according to device and IRIS Edition type"

    ''' <summary>
    ''' Reads MyDeviceInfo and Features and writes only to form controls, so the device data must be
    ''' loaded before it runs. When the transmitter is unsupported, the controls keep whatever
    ''' enabled state and text they already had.
    ''' </summary>
    Private Sub DisplayDc09TxInformation()
        ' Check if device supports DC09 Tx
        If Features.SupportsDc09Transmitter = True Then
            ' Both flags must be True for the IP receiver fields to be editable; a device with the
            ' Ethernet feature but Ethernet switched off gets greyed-out fields that still show
            ' the stored values.
            If MyDeviceInfo.EnableEth And Features.Ethernet Then
                Me.TextBoxDc09TxIpMainAddress.Enabled = True
                Me.TextBoxDc09TxIpMainTcpPort.Enabled = True
                Me.TextBoxDc09TxIpBackupAddress.Enabled = True
                Me.TextBoxDc09TxIpBackupTcpPort.Enabled = True
                Me.TextBoxDc09TxIpMainStateAlarmMessage.Enabled = True
                Me.TextBoxDc09TxIpMainStateRestoreMessage.Enabled = True
                Me.TextBoxDc09TxIpBackupStateAlarmMessage.Enabled = True
                Me.TextBoxDc09TxIpBackupStateRestoreMessage.Enabled = True
                Me.CheckBoxDc09TxIpMainStateAlarmEnabled.Enabled = True
                Me.CheckBoxDc09TxIpBackupStateAlarmEnabled.Enabled = True
            Else
                Me.TextBoxDc09TxIpMainAddress.Enabled = False
                Me.TextBoxDc09TxIpMainTcpPort.Enabled = False
                Me.TextBoxDc09TxIpBackupAddress.Enabled = False
                Me.TextBoxDc09TxIpBackupTcpPort.Enabled = False
                Me.TextBoxDc09TxIpMainStateAlarmMessage.Enabled = False
                Me.TextBoxDc09TxIpMainStateRestoreMessage.Enabled = False
                Me.TextBoxDc09TxIpBackupStateAlarmMessage.Enabled = False
                Me.TextBoxDc09TxIpBackupStateRestoreMessage.Enabled = False
                Me.CheckBoxDc09TxIpMainStateAlarmEnabled.Enabled = False
                Me.CheckBoxDc09TxIpBackupStateAlarmEnabled.Enabled = False
            End If

            ' Same rule for the cellular fields, using the GPRS flags; the copy-IP buttons follow
            ' it so they can't be pressed while the cellular boxes are locked.
            If (MyDeviceInfo.EnableGPRS And Features.GPRS) Then
                Me.TextBoxDc09TxCellularMainAddress.Enabled = True
                Me.TextBoxDc09TxCellularMainTcpPort.Enabled = True
                Me.TextBoxDc09TxCellularBackupAddress.Enabled = True
                Me.TextBoxDc09TxCellularBackupTcpPort.Enabled = True
                Me.TextBoxDc09TxCellularMainStateAlarmMessage.Enabled = True
                Me.TextBoxDc09TxCellularMainStateRestoreMessage.Enabled = True
                Me.TextBoxDc09TxCellularBackupStateAlarmMessage.Enabled = True
                Me.TextBoxDc09TxCellularBackupStateRestoreMessage.Enabled = True
                Me.CheckBoxDc09TxCellularMainStateAlarmEnabled.Enabled = True
                Me.CheckBoxDc09TxCellularBackupStateAlarmEnabled.Enabled = True
                ' Copy IP buttons
                Me.ButtonCellularMainCopyIp.Enabled = True
                Me.ButtonCellularBackupCopyIp.Enabled = True
            Else
                Me.TextBoxDc09TxCellularMainAddress.Enabled = False
                Me.TextBoxDc09TxCellularMainTcpPort.Enabled = False
                Me.TextBoxDc09TxCellularBackupAddress.Enabled = False
                Me.TextBoxDc09TxCellularBackupTcpPort.Enabled = False
                Me.TextBoxDc09TxCellularMainStateAlarmMessage.Enabled = False
                Me.TextBoxDc09TxCellularMainStateRestoreMessage.Enabled = False
                Me.TextBoxDc09TxCellularBackupStateAlarmMessage.Enabled = False
                Me.TextBoxDc09TxCellularBackupStateRestoreMessage.Enabled = False
                Me.CheckBoxDc09TxCellularMainStateAlarmEnabled.Enabled = False
                Me.CheckBoxDc09TxCellularBackupStateAlarmEnabled.Enabled = False
                ' Copy IP buttons
                Me.ButtonCellularMainCopyIp.Enabled = False
                Me.ButtonCellularBackupCopyIp.Enabled = False
            End If
            ' Display values 
            Me.TextBoxDc09TxIpMainAddress.Text = MyDeviceInfo.Dc09TxMainIPReceiverAddress
            Me.TextBoxDc09TxIpMainTcpPort.Text = MyDeviceInfo.Dc09TxMainIPReceiverTcpPort
            Me.TextBoxDc09TxCellularMainAddress.Text = MyDeviceInfo.Dc09TxMainCellularReceiverAddress
            Me.TextBoxDc09TxCellularMainTcpPort.Text = MyDeviceInfo.Dc09TxMainCellularReceiverTcpPort
            Me.TextBoxDc09TxIpBackupAddress.Text = MyDeviceInfo.Dc09TxBackupIPReceiverAddress
            Me.TextBoxDc09TxIpBackupTcpPort.Text = MyDeviceInfo.Dc09TxBackupIPReceiverTcpPort
            ' The backup-receiver check boxes are filled here but belong to neither enable group
            ' above, so this method never changes their Enabled state.
            Me.CheckBoxIPBackupReceiverEnabled.Checked = MyDeviceInfo.Dc09TxBackupIPReceiverEnabled
            Me.TextBoxDc09TxCellularBackupAddress.Text = MyDeviceInfo.Dc09TxBackupCellularReceiverAddress
            Me.TextBoxDc09TxCellularBackupTcpPort.Text = MyDeviceInfo.Dc09TxBackupCellularReceiverTcpPort
            Me.CheckBoxCellularBackupReceiverEnabled.Checked = MyDeviceInfo.Dc09TxBackupCellularReceiverEnabled
            '======================
            If Me.ComboBoxDc09TxEncryption.Items.Count = 0 Then
                ' Built only while the combo box is empty, so a later call reuses the bound list
                ' instead of creating a new one; the keys 0 to 3 are the codes and the strings are
                ' the shown text.
                Dim dc09TxEncryption As New Dictionary(Of Integer, String)
                dc09TxEncryption.Add(0, "None")
                dc09TxEncryption.Add(1, "128 bit")
                dc09TxEncryption.Add(2, "192 bit")
                dc09TxEncryption.Add(3, "256 bit")
                Me.ComboBoxDc09TxEncryption.DataSource = New BindingSource(dc09TxEncryption, Nothing)
            End If
            ' The stored encryption code is matched against the bound list; the key box is filled
            ' whichever level ends up selected.
            Me.ComboBoxDc09TxEncryption.SelectedValue = MyDeviceInfo.Dc09TxEncryption
            Me.TextBoxDc09TxEncryptionKey.Text = MyDeviceInfo.Dc09TxEncryptionKey

            ' Scratch values shared by the four duration splits below; each split overwrites all
            ' four.
            Dim Seconds, Minutes, Hours, Days As Integer

            ' Splits the primary polling period, held in seconds, into parts. Each step subtracts
            ' the parts already found, so every division is exact even though / yields a Double.
            ' For 93784: Seconds = 4, (93780 / 60) = 1563 Mod 60 = 3 minutes, (93784 - 180 - 4) /
            ' 3600 = 26 Mod 24 = 2 hours, (93784 - 7200 - 180 - 4) / 86400 = 1 day.
            Seconds = MyDeviceInfo.Dc09TxPrimaryPollingPeriod Mod 60
            Me.TextBoxDc09TxPrimaryPollPeriodSeconds.Text = Seconds.ToString
            Minutes = ((MyDeviceInfo.Dc09TxPrimaryPollingPeriod - Seconds) / 60) Mod 60
            Me.TextBoxDc09TxPrimaryPollPeriodMinutes.Text = Minutes.ToString
            Hours = ((MyDeviceInfo.Dc09TxPrimaryPollingPeriod - Minutes * 60 - Seconds) / 3600) Mod 24
            Me.TextBoxDc09TxPrimaryPollPeriodHours.Text = Hours.ToString
            ' Days has no Mod, so any number of whole days is shown, e.g. 864000 seconds shows 10.
            Days = (MyDeviceInfo.Dc09TxPrimaryPollingPeriod - Hours * 3600 - Minutes * 60 - Seconds) / 86400
            Me.TextBoxDc09TxPrimaryPollPeriodDays.Text = Days.ToString
            '*****************************************************
            Seconds = MyDeviceInfo.Dc09TxBackgroundPollingPeriod Mod 60
            ' Same split for the background polling period; only the source property and target
            ' boxes differ.
            Me.TextBoxDc09TxBackgroundPollPeriodSeconds.Text = Seconds.ToString
            Minutes = ((MyDeviceInfo.Dc09TxBackgroundPollingPeriod - Seconds) / 60) Mod 60
            Me.TextBoxDc09TxBackgroundPollPeriodMinutes.Text = Minutes.ToString
            Hours = ((MyDeviceInfo.Dc09TxBackgroundPollingPeriod - Minutes * 60 - Seconds) / 3600) Mod 24
            Me.TextBoxDc09TxBackgroundPollPeriodHours.Text = Hours.ToString
            Days = (MyDeviceInfo.Dc09TxBackgroundPollingPeriod - Hours * 3600 - Minutes * 60 - Seconds) / 86400
            Me.TextBoxDc09TxBackgroundPollPeriodDays.Text = Days.ToString

            '******************* DC09 REPORTING DELAY *****************************
            Seconds = MyDeviceInfo.Dc09TxPrimaryReportingDelay Mod 60
            ' The reporting delays use the same day, hour, minute and second split, first for the
            ' primary channel.
            Me.TextBoxDc09TxPrimaryReportingDelaySeconds.Text = Seconds.ToString
            Minutes = ((MyDeviceInfo.Dc09TxPrimaryReportingDelay - Seconds) / 60) Mod 60
            Me.TextBoxDc09TxPrimaryReportingDelayMinutes.Text = Minutes.ToString
            Hours = ((MyDeviceInfo.Dc09TxPrimaryReportingDelay - Minutes * 60 - Seconds) / 3600) Mod 24
            Me.TextBoxDc09TxPrimaryReportingDelayHours.Text = Hours.ToString
            Days = (MyDeviceInfo.Dc09TxPrimaryReportingDelay - Hours * 3600 - Minutes * 60 - Seconds) / 86400
            Me.TextBoxDc09TxPrimaryReportingDelayDays.Text = Days.ToString
            '*****************************************************
            Seconds = MyDeviceInfo.Dc09TxBackgroundReportingDelay Mod 60
            ' Then for the background channel.
            Me.TextBoxDc09TxBackgroundReportingDelaySeconds.Text = Seconds.ToString
            Minutes = ((MyDeviceInfo.Dc09TxBackgroundReportingDelay - Seconds) / 60) Mod 60
            Me.TextBoxDc09TxBackgroundReportingDelayMinutes.Text = Minutes.ToString
            Hours = ((MyDeviceInfo.Dc09TxBackgroundReportingDelay - Minutes * 60 - Seconds) / 3600) Mod 24
            Me.TextBoxDc09TxBackgroundReportingDelayHours.Text = Hours.ToString
            Days = (MyDeviceInfo.Dc09TxBackgroundReportingDelay - Hours * 3600 - Minutes * 60 - Seconds) / 86400
            Me.TextBoxDc09TxBackgroundReportingDelayDays.Text = Days.ToString
            '===================================================
            Me.TextBoxDc09TxLineNumber.Text = MyDeviceInfo.Dc09TxAccountPrefix
            ' The account prefix goes into TextBoxDc09TxLineNumber and the receiver number into
            ' its own box, both copied as stored with no formatting.
            Me.TextBoxDc09TxReceiverNumber.Text = MyDeviceInfo.Dc09TxReceiverNumber

            ' Alarm and restore texts for all four channels (IP and cellular, main and backup) are
            ' filled even when their group is disabled.
            Me.TextBoxDc09TxIpMainStateAlarmMessage.Text = MyDeviceInfo.Dc09TxIPMainChannelAlarmMessage
            Me.TextBoxDc09TxIpMainStateRestoreMessage.Text = MyDeviceInfo.Dc09TxIPMainChannelRestoreMessage
            Me.TextBoxDc09TxCellularMainStateAlarmMessage.Text = MyDeviceInfo.Dc09TxCellularMainChannelAlarmMessage
            Me.TextBoxDc09TxCellularMainStateRestoreMessage.Text = MyDeviceInfo.Dc09TxCellularMainChannelRestoreMessage
            Me.TextBoxDc09TxIpBackupStateAlarmMessage.Text = MyDeviceInfo.Dc09TxIPBackupChannelAlarmMessage
            Me.TextBoxDc09TxIpBackupStateRestoreMessage.Text = MyDeviceInfo.Dc09TxIPBackupChannelRestoreMessage
            Me.TextBoxDc09TxCellularBackupStateAlarmMessage.Text = MyDeviceInfo.Dc09TxCellularBackupChannelAlarmMessage
            Me.TextBoxDc09TxCellularBackupStateRestoreMessage.Text = MyDeviceInfo.Dc09TxCellularBackupChannelRestoreMessage

            ' Each check box mirrors its channel's state-message flag; these four are the ones
            ' covered by the enable rules at the top.
            Me.CheckBoxDc09TxIpMainStateAlarmEnabled.Checked = MyDeviceInfo.Dc09TxIPMainChannelStateMessageEnabled
            Me.CheckBoxDc09TxCellularMainStateAlarmEnabled.Checked = MyDeviceInfo.Dc09TxCellularMainChannelStateMessageEnabled
            Me.CheckBoxDc09TxIpBackupStateAlarmEnabled.Checked = MyDeviceInfo.Dc09TxIPBackupChannelStateMessageEnabled
            Me.CheckBoxDc09TxCellularBackupStateAlarmEnabled.Checked = MyDeviceInfo.Dc09TxCellularBackupChannelStateMessageEnabled
        End If
    End Sub

#End Region

End Class
