Partial Public Class FrmConfiguration
    Inherits Form

#Region "Alarms"

    ''' <summary>
    ''' Runs on the BackgroundWorker thread. Reads back what UpdateAlarmData writes, under the same
    ''' Features gates, into MyDeviceInfo. The names of failed settings are collected and shown
    ''' together; tabalarmsState is set only when none failed.
    ''' </summary>
    Private Sub RefreshAlarmData()

        ' Each failed query appends its setting's name here, so one read with several failures
        ' still reports them all together at the end.
        Dim errMsg As New System.Text.StringBuilder
        ' One step per section below.
        Dim total As Integer = 8

        ' If ReceiveData cannot be converted, CInt or CBool throws and the Catch below ends the
        ' whole read. For example, a non-numeric reply to the test-period query does this. Members
        ' already read keep their new values, and later sections are skipped.
        Try
            ' Without the password check no query is sent at all, and MyDeviceInfo stays
            ' unchanged.
            If CheckPassword() Then

                ' In standard AT syntax, E0 turns off command echo and V1 selects verbose result
                ' codes. The reply also lands in ReceiveData, but the first query below overwrites
                ' it.
                ReceiveData = comms.SendCommand("ATE0V1%I1=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)

                ' Query Alarm Override
                If QuerySetting("AT%I26?", "Alarm Override", errMsg) IsNot Nothing Then MyDeviceInfo.AlarmOveride = CBool(ReceiveData)

                ' VB's / gives a Double, which is rounded to even when passed as an Integer. So
                ' with total = 8 the steps are 12.5→12, 25, 37.5→38, 50, 62.5→62, 75, 87.5→88.
                BackgroundWorker.ReportProgress(100 / total)

                ' Progress is reported after this block even when the gate is false, so the bar
                ' advances the same way on every unit.
                If Features.HasRegularTestAlarm Then

                    ' Query Regular Test Alarm Period
                    If QuerySetting("AT%I94?", "Regular Test Alarm Period", errMsg) IsNot Nothing Then MyDeviceInfo.RegularTestAlarmPeriod = CInt(ReceiveData)

                End If

                ' This is the second of the eight steps, 25 percent.
                BackgroundWorker.ReportProgress(100 / total * 2)

                ' On a unit that is not TouchNG, Incert23Mode keeps whatever value MyDeviceInfo
                ' already held.
                If Features.IsTouchNG Then

                    ' Query Incert 2+/3 Mode
                    If QuerySetting("AT%I93?", "Incert 2+/3 Mode", errMsg) IsNot Nothing Then MyDeviceInfo.Incert23Mode = CBool(ReceiveData)

                End If

                ' This is 37.5 rounded to 38.
                BackgroundWorker.ReportProgress(100 / total * 3)

                ' CBool accepts numeric text, so a reply of "0" gives False and "1" gives True.
                ' Text that is neither a number nor True/False throws.
                If Features.SupportsSiaTimestamp Then

                    ' Query SIA Time Stamp
                    If QuerySetting("AT%G205?", "SIA Time Stamp", errMsg) IsNot Nothing Then MyDeviceInfo.AddSiaTimeStamp = CBool(ReceiveData)

                End If

                ' This is step four, 50 percent.
                BackgroundWorker.ReportProgress(100 / total * 4)

                ' Combined units hold only the alarm text of tamper, power and battery; the others
                ' hold alarm, restore and enable on channels 17, 19 and 20.
                If Features.HasConfigurableDeviceTamperAlarmMessage Then
                    ' With combined alarms only the alarm text is queried, so TamperRestoreMessage
                    ' and TamperMessageEnabled keep their earlier values.
                    If Features.UsesCombinedAlarms = True Then

                        ' Query Tamper Alarm Message
                        If QuerySetting("AT%G99?", "Tamper Alarm Message", errMsg) IsNot Nothing Then MyDeviceInfo.TamperAlarmMessage = ReceiveData

                    Else
                        ' The three members passed ByRef get the channel's replies when the call
                        ' returns. A failed read leaves the matching member with its previous
                        ' value.
                        RefreshAlarmChannel("17", "Tamper", MyDeviceInfo.TamperAlarmMessage, MyDeviceInfo.TamperRestoreMessage, MyDeviceInfo.TamperMessageEnabled, errMsg)
                    End If
                End If

                ' This is 62.5 rounded to 62.
                BackgroundWorker.ReportProgress(100 / total * 5)

                ' On a combined unit the power alarm uses the AT!M form of command rather than the
                ' per-channel ^A/^B/^E form.
                If Features.HasPowerFailAlarm Then
                    ' The choice follows the same UsesCombinedAlarms flag as the tamper block, so
                    ' one unit never mixes the two forms.
                    If Features.UsesCombinedAlarms = True Then

                        ' Query Power Alarm Message
                        If QuerySetting("AT!M11?", "Power Alarm Message", errMsg) IsNot Nothing Then MyDeviceInfo.PowerAlarmMessage = ReceiveData

                    Else
                        ' Channel 19 gives the queries AT^A19?, AT^B19? and AT^E19?.
                        RefreshAlarmChannel("19", "Power", MyDeviceInfo.PowerAlarmMessage, MyDeviceInfo.PowerRestoreMessage, MyDeviceInfo.PowerMessageEnabled, errMsg)
                    End If
                End If

                ' This is step six, 75 percent.
                BackgroundWorker.ReportProgress(100 / total * 6)

                ' The battery follows the same split as power, with AT!M16? on combined units and
                ' channel 20 otherwise.
                If Features.HasBatteryAlarm Then
                    ' Only the alarm text is read here. Battery restore and enable stay untouched
                    ' on combined units.
                    If Features.UsesCombinedAlarms = True Then

                        ' Query Battery Alarm Message
                        If QuerySetting("AT!M16?", "Battery Alarm Message", errMsg) IsNot Nothing Then MyDeviceInfo.BatteryAlarmMessage = ReceiveData

                    Else
                        ' Channel 20 gives the queries AT^A20?, AT^B20? and AT^E20?.
                        RefreshAlarmChannel("20", "Battery", MyDeviceInfo.BatteryAlarmMessage, MyDeviceInfo.BatteryRestoreMessage, MyDeviceInfo.BatteryMessageEnabled, errMsg)
                    End If
                End If

                ' This is 87.5 rounded to 88.
                BackgroundWorker.ReportProgress(100 / total * 7)

                ' The transmission-path messages, one channel per path, whether or not alarms are
                ' combined.
                If Features.SupportsDc09Transmitter = True Then
                    ' Eight channels, 65 to 72, at three queries each make twenty-four queries in
                    ' this block.
                    RefreshAlarmChannel("65", "Ethernet Connection", MyDeviceInfo.EthernetConnectionAlarmMessage, MyDeviceInfo.EthernetConnectionRestoreMessage, MyDeviceInfo.EthernetConnectionMessageEnabled, errMsg)
                    RefreshAlarmChannel("66", "Cellular Registration", MyDeviceInfo.CellularRegistrationAlarmMessage, MyDeviceInfo.CellularRegistrationRestoreMessage, MyDeviceInfo.CellularRegistrationMessageEnabled, errMsg)
                    RefreshAlarmChannel("67", "WiFi Connection", MyDeviceInfo.WifiConnectionAlarmMessage, MyDeviceInfo.WifiConnectionRestoreMessage, MyDeviceInfo.WifiConnectionMessageEnabled, errMsg)
                    RefreshAlarmChannel("68", "Dial Port Fault", MyDeviceInfo.DialPortFaultAlarmMessage, MyDeviceInfo.DialPortFaultRestoreMessage, MyDeviceInfo.DialPortFaultMessageEnabled, errMsg)
                    RefreshAlarmChannel("69", "RS232 1 Connection", MyDeviceInfo.RS2321ConnectionAlarmMessage, MyDeviceInfo.RS2321ConnectionRestoreMessage, MyDeviceInfo.RS2321ConnectionMessageEnabled, errMsg)
                    RefreshAlarmChannel("70", "Com Connection", MyDeviceInfo.ComConnectionAlarmMessage, MyDeviceInfo.ComConnectionRestoreMessage, MyDeviceInfo.ComConnectionMessageEnabled, errMsg)
                    RefreshAlarmChannel("71", "RS232 2 Connection", MyDeviceInfo.RS2322ConnectionAlarmMessage, MyDeviceInfo.RS2322ConnectionRestoreMessage, MyDeviceInfo.RS2322ConnectionMessageEnabled, errMsg)
                    RefreshAlarmChannel("72", "RS485 Connection", MyDeviceInfo.RS485ConnectionAlarmMessage, MyDeviceInfo.RS485ConnectionRestoreMessage, MyDeviceInfo.RS485ConnectionMessageEnabled, errMsg)
                End If

                ' A value of 100 makes ProgressChanged hide ProgressBarAlarms.
                BackgroundWorker.ReportProgress(100)

                ' When any name was collected, tabalarmsState is left as it was, not set to False.
                If ReportUnrecovered(errMsg) Then tabalarmsState = True

            Else
                ' This code runs on the worker thread, so the failure handler is marshalled onto
                ' the UI thread through Invoke.
                TabControl.Invoke(New DelegatePasswordFail(AddressOf PasswordFail))
            End If

        Catch ex As Exception
            ' The log entry is written, but the names already gathered in errMsg are not reported
            ' on this path.
            log.ErrorLogging(ex, "")
            ' Reporting 100 here still hides the progress bar after an error, so it does not stay
            ' half full.
            BackgroundWorker.ReportProgress(100)
        End Try
    End Sub

    ''' <summary>
    ''' Reads one alarm channel's alarm text (^A), restore text (^B) and enable flag (^E). A
    ''' failed read adds the channel's name to errMsg and leaves that member as it was.
    ''' </summary>
    Private Sub RefreshAlarmChannel(channel As String, name As String, ByRef alarmMessage As String, ByRef restoreMessage As String, ByRef messageEnabled As Boolean, errMsg As System.Text.StringBuilder)

        ' The query is built from the channel text. For example, "65" gives AT^A65? and the error
        ' name "Ethernet Connection Alarm Message".
        If QuerySetting("AT^A" & channel & "?", name & " Alarm Message", errMsg) IsNot Nothing Then alarmMessage = ReceiveData

        ' The ^B form reads the restore text with the same channel number as the alarm query
        ' above.
        If QuerySetting("AT^B" & channel & "?", name & " Restore Message", errMsg) IsNot Nothing Then restoreMessage = ReceiveData

        ' An unconvertible reply throws out of this method into the caller's Catch, which ends the
        ' whole refresh.
        If QuerySetting("AT^E" & channel & "?", name & " Message Enabled", errMsg) IsNot Nothing Then messageEnabled = CBool(ReceiveData)
    End Sub

    ''' <summary>
    ''' Fills the tab from MyDeviceInfo and enables each setting only where the unit's Features
    ''' allow it. The restore boxes and enable flags exist only where alarms are not combined.
    ''' </summary>
    Private Sub DisplayAlarmInformation()
        ' This runs on the UI thread from RunWorkerCompleted. An exception part-way leaves later
        ' controls showing their old contents.
        Try
            ' True when alarm, restore and enable are kept separately, so the restore boxes and
            ' enable flags only make sense then.
            Dim separate As Boolean = Not Features.UsesCombinedAlarms

            ' The box is always enabled, since the override is queried on every unit.
            CheckBoxAlarmOveride.Checked = MyDeviceInfo.AlarmOveride

            ' The label reads "Test Alarm (Not available)" until a unit with the test alarm shows.
            If Features.HasRegularTestAlarm Then
                LabelRegularTestAlarm.Text = "Test Alarm (Hours)"
            Else
                LabelRegularTestAlarm.Text = "Test Alarm (Not available)"
            End If
            ' Both the label and the box follow the same flag as the query gate in
            ' RefreshAlarmData.
            LabelRegularTestAlarm.Enabled = Features.HasRegularTestAlarm
            TextBoxRegularTestAlarm.Enabled = Features.HasRegularTestAlarm
            ' The Integer is converted to text implicitly, and it is shown even when the box is
            ' disabled.
            TextBoxRegularTestAlarm.Text = MyDeviceInfo.RegularTestAlarmPeriod

            CheckBoxIncert23Mode.Enabled = Features.IsTouchNG
            ' Checked is set even when the box is disabled, so an unsupported unit shows whatever
            ' MyDeviceInfo held, not a value read from it.
            CheckBoxIncert23Mode.Checked = MyDeviceInfo.Incert23Mode

            CheckBoxAddSiaTimestamp.Enabled = Features.SupportsSiaTimestamp
            CheckBoxAddSiaTimestamp.Checked = MyDeviceInfo.AddSiaTimeStamp

            LabelTamperAlarm.Enabled = Features.HasConfigurableDeviceTamperAlarmMessage
            TextBoxTamperAlarm.Enabled = Features.HasConfigurableDeviceTamperAlarmMessage
            ' For example, a combined unit with a tamper message enables the alarm box but
            ' disables the restore box and the enable flag.
            TextBoxTamperRestore.Enabled = Features.HasConfigurableDeviceTamperAlarmMessage AndAlso separate
            CheckBoxTamperMessageEnabled.Enabled = Features.HasConfigurableDeviceTamperAlarmMessage AndAlso separate

            LabelPowerAlarm.Enabled = Features.HasPowerFailAlarm
            TextBoxPowerAlarm.Enabled = Features.HasPowerFailAlarm
            ' Power follows the same two-flag rule as tamper.
            TextBoxPowerRestore.Enabled = Features.HasPowerFailAlarm AndAlso separate
            CheckBoxPowerMessageEnabled.Enabled = Features.HasPowerFailAlarm AndAlso separate

            LabelBatteryAlarm.Enabled = Features.HasBatteryAlarm
            TextBoxBatteryAlarm.Enabled = Features.HasBatteryAlarm
            ' Battery follows the same two-flag rule as tamper and power.
            TextBoxBatteryRestore.Enabled = Features.HasBatteryAlarm AndAlso separate
            CheckBoxBatteryMessageEnabled.Enabled = Features.HasBatteryAlarm AndAlso separate

            ' The column heading follows only the combined flag, not any single alarm's feature.
            LabelRestoreMessage.Enabled = separate

            ' The values are written whether or not each control is enabled. Disabled boxes
            ' therefore still carry text that ValidateAlarmsData copies back.
            TextBoxTamperAlarm.Text = MyDeviceInfo.TamperAlarmMessage
            TextBoxTamperRestore.Text = MyDeviceInfo.TamperRestoreMessage
            CheckBoxTamperMessageEnabled.Checked = MyDeviceInfo.TamperMessageEnabled
            TextBoxPowerAlarm.Text = MyDeviceInfo.PowerAlarmMessage
            TextBoxPowerRestore.Text = MyDeviceInfo.PowerRestoreMessage
            CheckBoxPowerMessageEnabled.Checked = MyDeviceInfo.PowerMessageEnabled
            TextBoxBatteryAlarm.Text = MyDeviceInfo.BatteryAlarmMessage
            TextBoxBatteryRestore.Text = MyDeviceInfo.BatteryRestoreMessage
            CheckBoxBatteryMessageEnabled.Checked = MyDeviceInfo.BatteryMessageEnabled

            ' The transmission-path rows apply only to units with the DC-09 transmitter.
            For Each c As Control In New Control() {LabelAlarmsDc09Note,
                    LabelEthernetConnection, TextBoxEthernetConnectionAlarm, TextBoxEthernetConnectionRestore, CheckBoxEthernetConnectionMessageEnabled,
                    LabelCellularRegistration, TextBoxCellularRegistrationAlarm, TextBoxCellularRegistrationRestore, CheckBoxCellularRegistrationMessageEnabled,
                    LabelWifiConnection, TextBoxWifiConnectionAlarm, TextBoxWifiConnectionRestore, CheckBoxWifiConnectionMessageEnabled,
                    LabelDialPortFault, TextBoxDialPortFaultAlarm, TextBoxDialPortFaultRestore, CheckBoxDialPortFaultMessageEnabled,
                    LabelRS2321Connection, TextBoxRS2321ConnectionAlarm, TextBoxRS2321ConnectionRestore, CheckBoxRS2321ConnectionMessageEnabled,
                    LabelComConnection, TextBoxComConnectionAlarm, TextBoxComConnectionRestore, CheckBoxComConnectionMessageEnabled,
                    LabelRS2322Connection, TextBoxRS2322ConnectionAlarm, TextBoxRS2322ConnectionRestore, CheckBoxRS2322ConnectionMessageEnabled,
                    LabelRS485Connection, TextBoxRS485ConnectionAlarm, TextBoxRS485ConnectionRestore, CheckBoxRS485ConnectionMessageEnabled}
                ' Every control in the list, 33 in all (the note plus four per path for eight
                ' paths), gets the same Enabled value.
                c.Enabled = Features.SupportsDc09Transmitter
            Next

            ' As above, the text is filled in even when the DC-09 rows are disabled.
            TextBoxEthernetConnectionAlarm.Text = MyDeviceInfo.EthernetConnectionAlarmMessage
            TextBoxEthernetConnectionRestore.Text = MyDeviceInfo.EthernetConnectionRestoreMessage
            CheckBoxEthernetConnectionMessageEnabled.Checked = MyDeviceInfo.EthernetConnectionMessageEnabled
            TextBoxCellularRegistrationAlarm.Text = MyDeviceInfo.CellularRegistrationAlarmMessage
            TextBoxCellularRegistrationRestore.Text = MyDeviceInfo.CellularRegistrationRestoreMessage
            CheckBoxCellularRegistrationMessageEnabled.Checked = MyDeviceInfo.CellularRegistrationMessageEnabled
            TextBoxWifiConnectionAlarm.Text = MyDeviceInfo.WifiConnectionAlarmMessage
            TextBoxWifiConnectionRestore.Text = MyDeviceInfo.WifiConnectionRestoreMessage
            CheckBoxWifiConnectionMessageEnabled.Checked = MyDeviceInfo.WifiConnectionMessageEnabled
            TextBoxDialPortFaultAlarm.Text = MyDeviceInfo.DialPortFaultAlarmMessage
            TextBoxDialPortFaultRestore.Text = MyDeviceInfo.DialPortFaultRestoreMessage
            CheckBoxDialPortFaultMessageEnabled.Checked = MyDeviceInfo.DialPortFaultMessageEnabled
            TextBoxRS2321ConnectionAlarm.Text = MyDeviceInfo.RS2321ConnectionAlarmMessage
            TextBoxRS2321ConnectionRestore.Text = MyDeviceInfo.RS2321ConnectionRestoreMessage
            CheckBoxRS2321ConnectionMessageEnabled.Checked = MyDeviceInfo.RS2321ConnectionMessageEnabled
            TextBoxComConnectionAlarm.Text = MyDeviceInfo.ComConnectionAlarmMessage
            TextBoxComConnectionRestore.Text = MyDeviceInfo.ComConnectionRestoreMessage
            CheckBoxComConnectionMessageEnabled.Checked = MyDeviceInfo.ComConnectionMessageEnabled
            TextBoxRS2322ConnectionAlarm.Text = MyDeviceInfo.RS2322ConnectionAlarmMessage
            TextBoxRS2322ConnectionRestore.Text = MyDeviceInfo.RS2322ConnectionRestoreMessage
            CheckBoxRS2322ConnectionMessageEnabled.Checked = MyDeviceInfo.RS2322ConnectionMessageEnabled
            TextBoxRS485ConnectionAlarm.Text = MyDeviceInfo.RS485ConnectionAlarmMessage
            TextBoxRS485ConnectionRestore.Text = MyDeviceInfo.RS485ConnectionRestoreMessage
            CheckBoxRS485ConnectionMessageEnabled.Checked = MyDeviceInfo.RS485ConnectionMessageEnabled
        Catch ex As Exception
            ' Errors are logged only, and the tab keeps whatever was filled in before the
            ' exception.
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Runs after each status poll. RefreshAlarmStatus reads no alarm status from the unit, so
    ''' there is nothing to show.
    ''' </summary>
    Private Sub DisplayAlarmStatus()
    End Sub

    ''' <summary>
    ''' Copies the tab into DesiredDeviceInfo. Returns False when the test period is not a number,
    ''' a tamper, power or battery message is longer than the form's limit, or any message holds a
    ''' double quote, which would end the quoted text UpdateAlarmData sends.
    ''' </summary>
    Private Function ValidateAlarmsData() As Boolean
        ' Every field is copied before any check runs, so DesiredDeviceInfo is already changed
        ' even when the result is False.
        Try
            With DesiredDeviceInfo
                .AlarmOveride = CheckBoxAlarmOveride.Checked
                ' When the unit has no test alarm, the box is not read and RegularTestAlarmPeriod
                ' keeps its previous value.
                If Features.HasRegularTestAlarm Then
                    ' Non-numeric text throws here, and the Catch returns False.
                    .RegularTestAlarmPeriod = CInt(TextBoxRegularTestAlarm.Text)
                End If
                ' Both flags are copied whether or not the unit supports them, since their boxes
                ' always carry a Checked state.
                .Incert23Mode = CheckBoxIncert23Mode.Checked
                .AddSiaTimeStamp = CheckBoxAddSiaTimestamp.Checked

                ' Restore and enable values are copied even on combined units, where their
                ' controls are disabled.
                .TamperAlarmMessage = TextBoxTamperAlarm.Text
                .TamperRestoreMessage = TextBoxTamperRestore.Text
                .TamperMessageEnabled = CheckBoxTamperMessageEnabled.Checked
                .PowerAlarmMessage = TextBoxPowerAlarm.Text
                .PowerRestoreMessage = TextBoxPowerRestore.Text
                .PowerMessageEnabled = CheckBoxPowerMessageEnabled.Checked
                .BatteryAlarmMessage = TextBoxBatteryAlarm.Text
                .BatteryRestoreMessage = TextBoxBatteryRestore.Text
                .BatteryMessageEnabled = CheckBoxBatteryMessageEnabled.Checked

                ' The eight path rows are copied regardless of SupportsDc09Transmitter.
                .EthernetConnectionAlarmMessage = TextBoxEthernetConnectionAlarm.Text
                .EthernetConnectionRestoreMessage = TextBoxEthernetConnectionRestore.Text
                .EthernetConnectionMessageEnabled = CheckBoxEthernetConnectionMessageEnabled.Checked
                .CellularRegistrationAlarmMessage = TextBoxCellularRegistrationAlarm.Text
                .CellularRegistrationRestoreMessage = TextBoxCellularRegistrationRestore.Text
                .CellularRegistrationMessageEnabled = CheckBoxCellularRegistrationMessageEnabled.Checked
                .WifiConnectionAlarmMessage = TextBoxWifiConnectionAlarm.Text
                .WifiConnectionRestoreMessage = TextBoxWifiConnectionRestore.Text
                .WifiConnectionMessageEnabled = CheckBoxWifiConnectionMessageEnabled.Checked
                .DialPortFaultAlarmMessage = TextBoxDialPortFaultAlarm.Text
                .DialPortFaultRestoreMessage = TextBoxDialPortFaultRestore.Text
                .DialPortFaultMessageEnabled = CheckBoxDialPortFaultMessageEnabled.Checked
                .RS2321ConnectionAlarmMessage = TextBoxRS2321ConnectionAlarm.Text
                .RS2321ConnectionRestoreMessage = TextBoxRS2321ConnectionRestore.Text
                .RS2321ConnectionMessageEnabled = CheckBoxRS2321ConnectionMessageEnabled.Checked
                .ComConnectionAlarmMessage = TextBoxComConnectionAlarm.Text
                .ComConnectionRestoreMessage = TextBoxComConnectionRestore.Text
                .ComConnectionMessageEnabled = CheckBoxComConnectionMessageEnabled.Checked
                .RS2322ConnectionAlarmMessage = TextBoxRS2322ConnectionAlarm.Text
                .RS2322ConnectionRestoreMessage = TextBoxRS2322ConnectionRestore.Text
                .RS2322ConnectionMessageEnabled = CheckBoxRS2322ConnectionMessageEnabled.Checked
                .RS485ConnectionAlarmMessage = TextBoxRS485ConnectionAlarm.Text
                .RS485ConnectionRestoreMessage = TextBoxRS485ConnectionRestore.Text
                .RS485ConnectionMessageEnabled = CheckBoxRS485ConnectionMessageEnabled.Checked

                ' A length equal to TAMPER_ALARM_MAX_LEN passes. One character more fails.
                If .TamperAlarmMessage.Length > TAMPER_ALARM_MAX_LEN OrElse .TamperRestoreMessage.Length > TAMPER_ALARM_MAX_LEN Then
                    Return False
                End If
                ' The battery texts are limited by POWER_ALARM_MAX_LEN. The path messages have no
                ' length check at all.
                If .PowerAlarmMessage.Length > POWER_ALARM_MAX_LEN OrElse .PowerRestoreMessage.Length > POWER_ALARM_MAX_LEN OrElse
                        .BatteryAlarmMessage.Length > POWER_ALARM_MAX_LEN OrElse .BatteryRestoreMessage.Length > POWER_ALARM_MAX_LEN Then
                    Return False
                End If

                ' The array holds all twenty-two texts: six for tamper, power and battery, and
                ' sixteen for the eight paths.
                For Each message As String In New String() {.TamperAlarmMessage, .TamperRestoreMessage, .PowerAlarmMessage, .PowerRestoreMessage, .BatteryAlarmMessage, .BatteryRestoreMessage,
                        .EthernetConnectionAlarmMessage, .EthernetConnectionRestoreMessage, .CellularRegistrationAlarmMessage, .CellularRegistrationRestoreMessage,
                        .WifiConnectionAlarmMessage, .WifiConnectionRestoreMessage, .DialPortFaultAlarmMessage, .DialPortFaultRestoreMessage,
                        .RS2321ConnectionAlarmMessage, .RS2321ConnectionRestoreMessage, .ComConnectionAlarmMessage, .ComConnectionRestoreMessage,
                        .RS2322ConnectionAlarmMessage, .RS2322ConnectionRestoreMessage, .RS485ConnectionAlarmMessage, .RS485ConnectionRestoreMessage}
                    ' The literal """" is a single double-quote character.
                    If message.Contains("""") Then
                        Return False
                    End If
                Next
            End With
            ' Reaching here means every check above passed.
            Return True
        Catch ex As Exception
            ' Typical causes are empty or non-numeric test-period text, or a number too large for
            ' Integer, all thrown by CInt.
            log.ErrorLogging(ex, "")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' RefreshPage is the same call BackGroundStateChange makes for a pending refresh.
    ''' </summary>
    Private Sub ButtonRefreshAlarms_Click(sender As Object, e As EventArgs) Handles ButtonRefreshAlarms.Click
        RefreshPage()
    End Sub

#End Region

End Class
