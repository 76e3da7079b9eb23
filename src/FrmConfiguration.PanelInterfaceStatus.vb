' Keeps the Panel Interface tab of the configuration form in step with the device and with the
' user's edits. DisplayPanelInterfaceStatus shows the tamper state from MyDeviceInfo and the reset
' button that goes with it. PanelInterfaceFormChanged handles every edit on the tab. It clears
' tabpanelState unless DisplayPanelInterfaceInformation caused the change, stops both serial ports
' from taking the same protocol, enables the controls each selected mode needs, and copies paired
' settings from one serial port to the other. The Validating handler reads tabpanelState and asks
' for confirmation before the user leaves a tab with edits since the last display.
Partial Public Class FrmConfiguration
    Inherits System.Windows.Forms.Form

    'holds the whether the tab page has been updated successfully, to determine if the tab should be allowed to be changed

#Region "Panel Interface Methods"
    Private Sub DisplayPanelInterfaceStatus()
        Try
            ' A TamperStat of -1 only hides the label, and ButtonTamperReset keeps whatever
            ' visibility it had. Only 1 counts as tampered, and any other value falls through to
            ' "Not tampered".
            If MyDeviceInfo.TamperStat = -1 Then
                LabelTamperStatus.Visible = False
            ElseIf MyDeviceInfo.TamperStat = 1 Then
                LabelTamperStatus.Text = "Tampered"
                ' New Font(existing, style) builds a copy of the label's current font with only
                ' the style changed, so the family and size are kept.
                LabelTamperStatus.Font = New Font(LabelTamperStatus.Font, FontStyle.Bold)
                ' When the device is tampered but not in Incert23Mode, the reset button is not
                ' shown here, and it is not hidden either.
                If MyDeviceInfo.Incert23Mode Then
                    ButtonTamperReset.Visible = True
                End If
            Else
                LabelTamperStatus.Text = "Not tampered"
                LabelTamperStatus.Font = New Font(LabelTamperStatus.Font, FontStyle.Regular)
                ButtonTamperReset.Visible = False
            End If
        Catch ex As Exception
            ' Failures are logged and not rethrown, so the form stays open with the labels only
            ' partly updated.
            log.ErrorLogging(ex, "")
        End Try
    End Sub
    Private Sub TabPagePanelInterface_Validating(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles TabPagePanelInterface.Validating
        ' AndAlso short-circuits, so the confirmation box appears only when tabpanelState is
        ' False. In that case the user leaves without a prompt only by choosing OK.
        If (Not tabpanelState) AndAlso (MsgBox("Panel Interface information is not up to date, are you sure you would like to leave this page?", vbOKCancel, "Update Information") <> vbOK) Then
            cancel = True
        End If
    End Sub

    'the option change log is necessary as for some reason some of the other controls call the selected change
    'function on startup so I can't simply check ie Combobox1.selectedindex != nothing as all controls should have
    'a selected index at the start of the program
    Private Sub PanelInterfaceFormChanged(sender As Object, e As EventArgs) Handles TextBoxGalaxySystemID.TextChanged, ComboBoxSerial2EmulationMode.SelectedIndexChanged, ComboBoxSerial1EmulationMode.SelectedIndexChanged, ComboBoxGalaxyEmulationMode.SelectedIndexChanged, ComboBoxRingCadence.SelectedIndexChanged, ComboBoxRS485PortMode.SelectedIndexChanged, ComboBoxDialTone.SelectedIndexChanged, ComboBoxEsmiSiaMode.SelectedIndexChanged, CheckBoxEblTalkSwapModeSerial2.CheckedChanged, ComboBoxSerial2EspaSiaMode.SelectedIndexChanged, ComboBoxSerial1EspaSiaMode.SelectedIndexChanged, CheckBoxEspaTefModeSerial1.CheckedChanged, CheckBoxEspaTefModeSerial2.CheckedChanged, CheckBoxEblTalkSwapModeSerial1.CheckedChanged, ComboBoxEthernet2PanelMode.SelectedIndexChanged
        'Do not need info check as this should be done on save and save should be clear of everything except
        'pannel info. I will flag changes since the last save though by seeing if it is the change from the
        'display function
        If Not Environment.StackTrace.Contains("IRISToolbox.FrmConfiguration.DisplayPanelInterfaceInformation") Then
            ' The handler also fires when DisplayPanelInterfaceInformation loads values into the
            ' controls. Looking for that method's name in the current stack trace tells
            ' device-driven changes apart from user edits, so only user edits mark the tab as out
            ' of date.
            tabpanelState = False
        End If

        If ((sender.Name = ComboBoxSerial1EmulationMode.Name) Or (sender.Name = ComboBoxSerial2EmulationMode.Name)) Then
            ' Controls.Find with searchAllChildren True searches nested containers too and returns
            ' an array. Only the first match is used below.
            Dim ComboBoxSerial1EmulationModeList As Object = Controls.Find(ComboBoxSerial1EmulationMode.Name, True)
            Dim ComboBoxSerial2EmulationModeList As Object = Controls.Find(ComboBoxSerial2EmulationMode.Name, True)
            Dim Serial1EmulationMode As ComboBox = Nothing
            Dim Serial2EmulationMode As ComboBox = Nothing
            If ComboBoxSerial1EmulationModeList.Length > 0 Then
                Serial1EmulationMode = ComboBoxSerial1EmulationModeList(0)
            End If
            If ComboBoxSerial2EmulationModeList.Length > 0 Then
                Serial2EmulationMode = ComboBoxSerial2EmulationModeList(0)
            End If
            ' Two cases count as a conflict. The first is when both ports have the same value and
            ' it is neither "IRIS API" nor "Disabled". The second is when both values contain
            ' "HHL", even if they differ, so any two HHL variants clash.
            If Not ((Serial1EmulationMode.SelectedItem Is Nothing) Or (Serial2EmulationMode.SelectedItem Is Nothing)) _
                    AndAlso (Serial1EmulationMode.Items.Count > 0) And (Serial2EmulationMode.Items.Count > 0) _
                    AndAlso ((Serial1EmulationMode.SelectedItem.value = Serial2EmulationMode.SelectedItem.value _
                    And Serial2EmulationMode.SelectedItem.value.ToString <> "IRIS API" And Serial2EmulationMode.SelectedItem.value.ToString <> "Disabled") _
                    Or (Serial1EmulationMode.SelectedItem.value.ToString.Contains("HHL") And Serial2EmulationMode.SelectedItem.value.ToString.Contains("HHL"))) Then
                MsgBox("Cannot have the same protocol on both interfaces.", vbOKCancel)
                If sender.Name = ComboBoxSerial1EmulationMode.Name Then
                    ' The port the user just changed keeps its choice, and the other port is reset
                    ' to value 0. Setting SelectedValue raises that combo's SelectedIndexChanged,
                    ' which runs this handler again with the other combo as sender.
                    Serial2EmulationMode.SelectedValue = 0
                ElseIf sender.Name = ComboBoxSerial2EmulationMode.Name Then
                    Serial1EmulationMode.SelectedValue = 0
                End If
            End If
            If Serial1EmulationMode.SelectedValue = ClsDiallerFeatures.SERIAL_1_MODE_ESPA Then
                LabelSerial1EspaSiaMode.Enabled = True
                ComboBoxSerial1EspaSiaMode.Enabled = True
                ' The TEF checkbox needs two things: the port must be in ESPA mode and the device
                ' must report SupportsEspaTEFMode. The ESPA SIA combo needs only the mode.
                If Features.SupportsEspaTEFMode = True Then
                    CheckBoxEspaTefModeSerial1.Enabled = True
                Else
                    CheckBoxEspaTefModeSerial1.Enabled = False
                End If
            Else
                LabelSerial1EspaSiaMode.Enabled = False
                ComboBoxSerial1EspaSiaMode.Enabled = False
                CheckBoxEspaTefModeSerial1.Enabled = False
            End If
            If Serial1EmulationMode.SelectedValue = ClsDiallerFeatures.SERIAL_1_MODE_EBLTALK Then
                CheckBoxEblTalkSwapModeSerial1.Enabled = True
            Else
                CheckBoxEblTalkSwapModeSerial1.Enabled = False
            End If
            If Serial2EmulationMode.SelectedValue = ClsDiallerFeatures.SERIAL_2_MODE_ESPA Then
                LabelSerial2EspaSiaMode.Enabled = True
                ComboBoxSerial2EspaSiaMode.Enabled = True
                If Features.SupportsEspaTEFMode = True Then
                    CheckBoxEspaTefModeSerial2.Enabled = True
                Else
                    CheckBoxEspaTefModeSerial2.Enabled = False
                End If
            Else
                LabelSerial2EspaSiaMode.Enabled = False
                ComboBoxSerial2EspaSiaMode.Enabled = False
                CheckBoxEspaTefModeSerial2.Enabled = False
            End If
            If Serial2EmulationMode.SelectedValue = ClsDiallerFeatures.SERIAL_2_MODE_EBLTALK Then
                CheckBoxEblTalkSwapModeSerial2.Enabled = True
            Else
                CheckBoxEblTalkSwapModeSerial2.Enabled = False
            End If
        End If

        If sender.Name = ComboBoxSerial1EspaSiaMode.Name Then
            ' The ESPA SIA mode is kept identical on both ports. Setting the other combo re-enters
            ' this handler, which copies the same value back. SelectedIndexChanged fires only when
            ' the index actually changes, so the bounce stops there.
            ComboBoxSerial2EspaSiaMode.SelectedValue = ComboBoxSerial1EspaSiaMode.SelectedValue
        ElseIf sender.Name = ComboBoxSerial2EspaSiaMode.Name Then
            ComboBoxSerial1EspaSiaMode.SelectedValue = ComboBoxSerial2EspaSiaMode.SelectedValue
        End If

        If sender.Name = CheckBoxEspaTefModeSerial1.Name Then
            ' TEF mode is mirrored between the two ports in the same way. CheckedChanged fires
            ' only on a real change, so the two checkboxes settle after one round trip.
            CheckBoxEspaTefModeSerial2.Checked = CheckBoxEspaTefModeSerial1.Checked
        ElseIf sender.Name = CheckBoxEspaTefModeSerial2.Name Then
            CheckBoxEspaTefModeSerial1.Checked = CheckBoxEspaTefModeSerial2.Checked
        End If

        If sender.Name = CheckBoxEblTalkSwapModeSerial1.Name Then
            ' EblTalk swap mode is mirrored between the two ports, following the same one-bounce
            ' pattern as the TEF checkboxes.
            CheckBoxEblTalkSwapModeSerial2.Checked = CheckBoxEblTalkSwapModeSerial1.Checked
        ElseIf sender.Name = CheckBoxEblTalkSwapModeSerial2.Name Then
            CheckBoxEblTalkSwapModeSerial1.Checked = CheckBoxEblTalkSwapModeSerial2.Checked
        End If

        If sender.Name = ComboBoxRS485PortMode.Name Then
            ' These groups are only updated when the RS485 combo itself is the sender. Value 2
            ' enables the Galaxy group and value 12 enables the ESMI group, and any other value
            ' disables both.
            If ComboBoxRS485PortMode.SelectedValue = 2 Then
                LabelGalaxyEmulationMode.Enabled = True
                LabelGalaxySettings.Enabled = True
                LabelGalaxySystemId.Enabled = True
                ComboBoxGalaxyEmulationMode.Enabled = True
            Else
                LabelGalaxyEmulationMode.Enabled = False
                LabelGalaxySettings.Enabled = False
                LabelGalaxySystemId.Enabled = False
                ComboBoxGalaxyEmulationMode.Enabled = False
            End If

            ' The two checks are independent, so at most one group is enabled. With 12, for
            ' example, the Galaxy check disables its group and this check enables the ESMI group.
            If ComboBoxRS485PortMode.SelectedValue = 12 Then
                LabelEsmiSettings.Enabled = True
                LabelEsmiSiaMode.Enabled = True
                ComboBoxEsmiSiaMode.Enabled = True
            Else
                LabelEsmiSettings.Enabled = False
                LabelEsmiSiaMode.Enabled = False
                ComboBoxEsmiSiaMode.Enabled = False
            End If
        End If

        If sender.Name = ComboBoxEthernet2PanelMode.Name Then
            ' Only Ethernet 2 mode value 3 enables the whole DC09 group: encryption, key and key
            ' generation, the days/hours/minutes/seconds polling period, and the IP port. Any
            ' other value disables all of these controls together.
            If ComboBoxEthernet2PanelMode.SelectedValue = 3 Then
                LabelDc09Encryption.Enabled = True
                ComboBoxDc09Encryption.Enabled = True
                LabelDc09EncyptionKey.Enabled = True
                TextBoxDc09EncryptionKey.Enabled = True
                ButtonDc09CreateKey.Enabled = True
                LabelDc09PollingPeriod.Enabled = True
                LabelDc09PollingPeriodDays.Enabled = True
                TextBoxDc09PollingPeriodDays.Enabled = True
                LabelDc09PollingPeriodHours.Enabled = True
                TextBoxDc09PollingPeriodHours.Enabled = True
                LabelDc09PollingPeriodMinutes.Enabled = True
                TextBoxDc09PollingPeriodMinutes.Enabled = True
                LabelDc09PollingPeriodSeconds.Enabled = True
                TextBoxDc09PollingPeriodSeconds.Enabled = True
                LabelDc09IpPort.Enabled = True
                TextBoxDc09IpPort.Enabled = True
            Else
                LabelDc09Encryption.Enabled = False
                ComboBoxDc09Encryption.Enabled = False
                LabelDc09EncyptionKey.Enabled = False
                TextBoxDc09EncryptionKey.Enabled = False
                ButtonDc09CreateKey.Enabled = False
                LabelDc09PollingPeriod.Enabled = False
                LabelDc09PollingPeriodDays.Enabled = False
                TextBoxDc09PollingPeriodDays.Enabled = False
                LabelDc09PollingPeriodHours.Enabled = False
                TextBoxDc09PollingPeriodHours.Enabled = False
                LabelDc09PollingPeriodMinutes.Enabled = False
                TextBoxDc09PollingPeriodMinutes.Enabled = False
                LabelDc09PollingPeriodSeconds.Enabled = False
                TextBoxDc09PollingPeriodSeconds.Enabled = False
                LabelDc09IpPort.Enabled = False
                TextBoxDc09IpPort.Enabled = False
            End If
        End If
    End Sub

#End Region

End Class
