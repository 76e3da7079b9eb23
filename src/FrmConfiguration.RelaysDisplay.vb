' Loads the relay settings and live relay states held in MyDeviceInfo into the relay pages of the
' configuration form, guided by the capability flags in Features. DisplayRelayInformation sets
' which groups and controls are visible or enabled and fills them: SMS command text boxes, Touch
' NG fault-relay combos, transport trouble check boxes, invert check boxes, follower rows and
' relay-function combos. DisplayRelayStatus turns a status bitmask into an image and an Open or
' Closed label for each relay. Controls are found by name plus a 1-based relay number, so designer
' names must follow that pattern. ShowSuffix keeps availability markers from piling up when the
' page is filled more than once.
Imports System.Xml.Serialization

Partial Public Class FrmConfiguration
    Inherits Form

    ''' <summary>
    ''' Declared WithEvents so handlers can attach with Handles; in the code here,
    ''' DisplayRelayInformation only disables it, in the MQTT service mode.
    ''' </summary>
    Public WithEvents ProgressBarRelay As System.Windows.Forms.ProgressBar

#Region "Relays functionality"
    ''' <summary>
    ''' Runs its sections in a fixed order, so a later section can override an earlier one. The MQTT
    ''' lock comes first, then SMS commands, then either Touch NG fault relays or the older trouble
    ''' check boxes, then inverts, followers and relay functions. Relay slots are indexed 0 to 6 for
    ''' relays A to G, and names use the index plus one. Any exception stops the rest of the method
    ''' and is only logged.
    ''' </summary>
    Private Sub DisplayRelayInformation()
        Dim cntrl() As Object
        ' These New instances are never added to the form; each use below first replaces them with
        ' a control found by name.
        Dim ControlToUpdate As New TextBox
        Dim labelToUpdate As New Label
        Dim checkboxToUpdate As New CheckBox
        Dim comboToUpdate As New ComboBox
        Try
            ' The fire-mode label appears only when the extra-features code is EN54_21. The same
            ' code also locks relays A and B throughout the method.
            If MyDeviceInfo.ExtraFeatures = EXTRA_FEATURES_EN54_21 Then
                lblRelaysFireMode.Visible = True
            Else
                lblRelaysFireMode.Visible = False
            End If

            ' In the MQTT service mode the relay-function group is shown but read-only, and every
            ' editing group and both buttons are disabled. Later sections still fill values, so
            ' the user sees the device settings without being able to change them.
            If MyDeviceInfo.ServiceMode = ClsDiallerFeatures.SERVICE_MODE_TELRATIX_CONNECT_MQTT Then
                GroupBoxRelayFunction.Visible = True
                GroupBoxRelayFunction.Enabled = False

                GroupBoxNGRelays.Enabled = False
                GroupBoxRelayFollowers.Enabled = False
                GroupBoxRelaySMS.Enabled = False

                GroupBoxRelayFollowers.Enabled = False

                GroupBoxRelaysInverts.Enabled = False

                ButtonRefreshRelays.Enabled = False
                ButtonUpdateRelays.Enabled = False
                ProgressBarRelay.Enabled = False

            Else
                GroupBoxRelayFunction.Visible = False
            End If
            'Find out if a GPRS exists
            If Features.GPRS Then
                ' This guard keeps the MQTT-mode disable above in force when GPRS exists, since
                ' the SMS group would otherwise be re-enabled here.
                If MyDeviceInfo.ServiceMode <> ClsDiallerFeatures.SERVICE_MODE_TELRATIX_CONNECT_MQTT Then
                    GroupBoxRelaySMS.Enabled = True
                End If

                ' Visits seven relay slots, 0 to 6. Slots below number_of_Relays are filled and
                ' editable. Slots at or above it still show the device value but are disabled.
                ' Example: with 3 relays and EN54_21, slots 0 and 1 are disabled and left
                ' unfilled, slot 2 is filled and enabled, and slots 3 to 6 are filled but
                ' disabled.
                For i As Integer = 0 To 6
                    If i < Features.number_of_Relays Then
                        ' PHONE NUMBER
                        cntrl = GroupBoxRelaySMS.Controls.Find("TextBoxRelayPhoneNumber" & CStr(i + 1), False)
                        If cntrl.Length > 0 Then
                            ControlToUpdate = CType(cntrl(0), TextBox)

                            ' Under EN54_21, relays A and B are disabled without writing their
                            ' text, so the boxes keep whatever they held before.
                            If MyDeviceInfo.ExtraFeatures = EXTRA_FEATURES_EN54_21 And i < 2 Then
                                ControlToUpdate.Enabled = False
                            Else
                                ControlToUpdate.Text = MyDeviceInfo.RelayCallNumber(i)
                                ControlToUpdate.BackColor = SystemColors.Window
                                ControlToUpdate.Enabled = True
                            End If
                        End If

                        ' RELAY ACTIVATION
                        cntrl = GroupBoxRelaySMS.Controls.Find("TextBoxRelayActivation" & CStr(i + 1), False)
                        If cntrl.Length > 0 Then
                            ControlToUpdate = CType(cntrl(0), TextBox)


                            If MyDeviceInfo.ExtraFeatures = EXTRA_FEATURES_EN54_21 And i < 2 Then
                                ControlToUpdate.Enabled = False
                            Else
                                ControlToUpdate.Text = MyDeviceInfo.RelayActivation(i)
                                ControlToUpdate.BackColor = SystemColors.Window
                                ControlToUpdate.Enabled = True
                            End If
                        End If

                        ' RELAY DEACTIVATION
                        cntrl = GroupBoxRelaySMS.Controls.Find("TextBoxRelayDeactivation" & CStr(i + 1), False)
                        If cntrl.Length > 0 Then
                            ControlToUpdate = CType(cntrl(0), TextBox)

                            If MyDeviceInfo.ExtraFeatures = EXTRA_FEATURES_EN54_21 And i < 2 Then
                                ControlToUpdate.Enabled = False
                            Else
                                ControlToUpdate.Text = MyDeviceInfo.RelayDeactivation(i)
                                ControlToUpdate.BackColor = SystemColors.Window
                                ControlToUpdate.Enabled = True
                            End If
                        End If
                    Else
                        ' PHONE NUMBER
                        cntrl = GroupBoxRelaySMS.Controls.Find("TextBoxRelayPhoneNumber" & CStr(i + 1), False)
                        If cntrl.Length > 0 Then
                            ControlToUpdate = CType(cntrl(0), TextBox)

                            ' The call-number, activation and deactivation arrays are read up to
                            ' index 6 even for relays the device lacks, so each must hold at least
                            ' seven entries.
                            ControlToUpdate.Text = MyDeviceInfo.RelayCallNumber(i)
                            ControlToUpdate.BackColor = SystemColors.Window
                            ControlToUpdate.Enabled = False

                        End If

                        ' RELAY ACTIVATION
                        cntrl = GroupBoxRelaySMS.Controls.Find("TextBoxRelayActivation" & CStr(i + 1), False)
                        If cntrl.Length > 0 Then
                            ControlToUpdate = CType(cntrl(0), TextBox)

                            ControlToUpdate.Text = MyDeviceInfo.RelayActivation(i)
                            ControlToUpdate.BackColor = SystemColors.Window
                            ControlToUpdate.Enabled = False

                        End If

                        ' RELAY DEACTIVATION
                        cntrl = GroupBoxRelaySMS.Controls.Find("TextBoxRelayDeactivation" & CStr(i + 1), False)
                        If cntrl.Length > 0 Then
                            ControlToUpdate = CType(cntrl(0), TextBox)

                            ControlToUpdate.Text = MyDeviceInfo.RelayDeactivation(i)
                            ControlToUpdate.BackColor = SystemColors.Window
                            ControlToUpdate.Enabled = False
                        End If
                    End If
                Next

            Else
                ' Without GPRS the whole SMS group is disabled and none of its text boxes is
                ' refreshed.
                GroupBoxRelaySMS.Enabled = False
            End If


            ' Touch NG relays configuration
            If Features.IsTouchNG Then
                GroupBoxNGRelays.Visible = True

                ' Maps relay numbers to display names, with 0 meaning no relay. Entries are added
                ' only up to number_of_Relays, and EN54_21 leaves out A and B. Example: with 4
                ' relays and EN54_21 the list is None, Relay C, Relay D.
                Dim dataSource As New Dictionary(Of Integer, String)

                dataSource.Add(0, "None")
                If Features.number_of_Relays >= 1 AndAlso MyDeviceInfo.ExtraFeatures <> EXTRA_FEATURES_EN54_21 Then
                    dataSource.Add(1, "Relay A")
                End If
                If Features.number_of_Relays >= 2 AndAlso MyDeviceInfo.ExtraFeatures <> EXTRA_FEATURES_EN54_21 Then
                    dataSource.Add(2, "Relay B")
                End If
                If Features.number_of_Relays >= 3 Then
                    dataSource.Add(3, "Relay C")
                End If
                If Features.number_of_Relays >= 4 Then
                    dataSource.Add(4, "Relay D")
                End If
                If Features.number_of_Relays >= 5 Then
                    dataSource.Add(5, "Relay E")
                End If
                If Features.number_of_Relays >= 6 Then
                    dataSource.Add(6, "Relay F")
                End If
                If Features.number_of_Relays >= 7 Then
                    dataSource.Add(7, "Relay G")
                End If

                ' Each combo gets its own BindingSource. Sharing one would make all fault combos
                ' move to the same selected item together.
                cbxWifiFault.DataSource = New BindingSource(dataSource, Nothing)
                cbxUMTSFault.DataSource = New BindingSource(dataSource, Nothing)
                cbxEthFault.DataSource = New BindingSource(dataSource, Nothing)
                cbxPSTNFault.DataSource = New BindingSource(dataSource, Nothing)
                cbxPollFault.DataSource = New BindingSource(dataSource, Nothing)
                cbxFTCFault.DataSource = New BindingSource(dataSource, Nothing)
                ' general fault
                If MyDeviceInfo.ExtraFeatures <> EXTRA_FEATURES_EN54_21 Then
                    cbxGeneralFault.DataSource = New BindingSource(dataSource, Nothing)
                Else
                    dataSource.Clear()
                    ' Under EN54_21 the general-fault list offers only Relay A, under key 0. Here
                    ' 0 means Relay A, not None, and the combo is later disabled without loading
                    ' the device value.
                    dataSource.Add(0, "Relay A")
                    cbxGeneralFault.DataSource = New BindingSource(dataSource, Nothing)
                    cbxGeneralFault.SelectedIndex = 0
                End If

                dataSource.Clear()
                ' The fire-ack list uses its own keys: 0 is None and 1 is Relay B. The value
                ' chosen depends only on EN54_21, because the combo is disabled below and only
                ' displays a value.
                dataSource.Add(0, "None")
                dataSource.Add(1, "Relay B")
                cbxFireAck.DataSource = New BindingSource(dataSource, Nothing)

                If MyDeviceInfo.ExtraFeatures <> EXTRA_FEATURES_EN54_21 Then
                    cbxFireAck.SelectedValue = 0
                    ' Adding the marker through ShowSuffix keeps it single however often this
                    ' runs.
                    ShowSuffix(lblFireAck, Environment.NewLine & "(Not Available)", True)
                    lblFireAck.Enabled = False
                Else
                    cbxFireAck.SelectedValue = 1
                    ShowSuffix(lblFireAck, Environment.NewLine & "(Not Available)", False)
                    lblFireAck.Enabled = True
                End If

                cbxFireAck.Enabled = False

                ' Each transport fault combo and its label are enabled only when the device has
                ' that transport. The "(Not Available)" marker is removed or added to match.
                ' Polling has no feature gate, so its combo's Enabled state is not changed here.
                If Features.WiFi Then
                    cbxWifiFault.Enabled = True
                    lblWifiFault.Enabled = True
                    ShowSuffix(lblWifiFault, Environment.NewLine & "(Not Available)", False)
                Else
                    cbxWifiFault.Enabled = False
                    lblWifiFault.Enabled = False
                    ShowSuffix(lblWifiFault, Environment.NewLine & "(Not Available)", True)
                End If

                If Features.GPRS Then
                    cbxUMTSFault.Enabled = True
                    lblUMTSFault.Enabled = True
                    ShowSuffix(lblUMTSFault, Environment.NewLine & "(Not Available)", False)
                Else
                    cbxUMTSFault.Enabled = False
                    lblUMTSFault.Enabled = False
                    ShowSuffix(lblUMTSFault, Environment.NewLine & "(Not Available)", True)
                End If

                If Features.Ethernet Then
                    cbxEthFault.Enabled = True
                    lblEthFault.Enabled = True
                    ShowSuffix(lblEthFault, Environment.NewLine & "(Not Available)", False)
                Else
                    cbxEthFault.Enabled = False
                    lblEthFault.Enabled = False
                    ShowSuffix(lblEthFault, Environment.NewLine & "(Not Available)", True)
                End If

                If Features.PSTN Then
                    cbxPSTNFault.Enabled = True
                    lblPSTNFault.Enabled = True
                    ShowSuffix(lblPSTNFault, Environment.NewLine & "(Not Available)", False)
                Else
                    cbxPSTNFault.Enabled = False
                    lblPSTNFault.Enabled = False
                    ShowSuffix(lblPSTNFault, Environment.NewLine & "(Not Available)", True)
                End If

                ' Under EN54_21 this may enable the general-fault combo, but the disable made
                ' after the values are loaded runs later and wins.
                If Features.HasGeneralFaultRelay Then
                    cbxGeneralFault.Enabled = True
                    lblGeneralFault.Enabled = True
                    ShowSuffix(lblGeneralFault, Environment.NewLine & "(Not Available)", False)
                Else
                    cbxGeneralFault.Enabled = False
                    lblGeneralFault.Enabled = False
                    ShowSuffix(lblGeneralFault, Environment.NewLine & "(Not Available)", True)
                End If

                If Features.HasFTCFaultRelay Then
                    cbxFTCFault.Enabled = True
                    lblFTCFault.Enabled = True
                    ShowSuffix(lblFTCFault, Environment.NewLine & "(Not Available)", False)
                Else
                    cbxFTCFault.Enabled = False
                    lblFTCFault.Enabled = False
                    ShowSuffix(lblFTCFault, Environment.NewLine & "(Not Available)", True)
                End If

                ' Selections are set after every DataSource has been bound, so each combo has its
                ' list when the device's relay number is matched against the keys.
                cbxEthFault.SelectedValue = MyDeviceInfo.EthFaultRelay
                cbxPollFault.SelectedValue = MyDeviceInfo.PollFaultRelay
                cbxPSTNFault.SelectedValue = MyDeviceInfo.PSTNFaultRelay
                cbxUMTSFault.SelectedValue = MyDeviceInfo.UMTSFaultRelay
                cbxWifiFault.SelectedValue = MyDeviceInfo.WifiFaultRelay

                cbxWifiFault.SelectedValue = MyDeviceInfo.WifiFaultRelay
                cbxFTCFault.SelectedValue = MyDeviceInfo.FTCFaultRelay
                ' Under EN54_21 the device's general-fault value is not applied, and the single
                ' Relay A entry selected earlier stays shown.
                If MyDeviceInfo.ExtraFeatures <> EXTRA_FEATURES_EN54_21 Then
                    cbxGeneralFault.SelectedValue = MyDeviceInfo.GeneralFaultRelay
                Else
                    cbxGeneralFault.Enabled = False
                End If
                ' Touch NG devices use the combo-based fault relays instead of the trouble check
                ' boxes, so the two groups are shown alternately.
                GroupBoxRelaysTrouble.Visible = False


            Else
                GroupBoxNGRelays.Visible = False
                GroupBoxRelaysTrouble.Visible = True

                ' Greys out the unused SMS boxes, from number_of_Relays up to index 7 (names
                ' ending 8). Example: with 4 relays, boxes 5 to 8 get the inactive colour. This
                ' runs only on non-NG devices and whether or not GPRS exists.
                For i As Integer = Features.number_of_Relays To 7
                    cntrl = GroupBoxRelaySMS.Controls.Find("TextBoxRelayPhoneNumber" & CStr(i + 1), False)
                    If cntrl.Length > 0 Then
                        ControlToUpdate = CType(cntrl(0), TextBox)

                        ControlToUpdate.BackColor = SystemColors.InactiveBorder
                        ControlToUpdate.Enabled = False
                    End If


                    cntrl = GroupBoxRelaySMS.Controls.Find("TextBoxRelayActivation" & CStr(i + 1), False)
                    If cntrl.Length > 0 Then
                        ControlToUpdate = CType(cntrl(0), TextBox)

                        ControlToUpdate.BackColor = SystemColors.InactiveBorder
                        ControlToUpdate.Enabled = False
                    End If

                    cntrl = GroupBoxRelaySMS.Controls.Find("TextBoxRelayDeactivation" & CStr(i + 1), False)
                    If cntrl.Length > 0 Then
                        ControlToUpdate = CType(cntrl(0), TextBox)

                        ControlToUpdate.BackColor = SystemColors.InactiveBorder
                        ControlToUpdate.Enabled = False
                    End If
                Next

                ' Each trouble check box is usable only when the transport exists and the device
                ' has at least one relay. It is checked only if every bit of that transport's mask
                ' is set in RelaySettings. When the box is disabled, its Checked state is left as
                ' it was.
                If Features.Ethernet And Features.number_of_Relays > 0 Then
                    CheckBoxRelayEthernet.Enabled = True
                    If (MyDeviceInfo.RelaySettings And Features.RELAY_MASK_ETH) = Features.RELAY_MASK_ETH Then
                        CheckBoxRelayEthernet.Checked = True
                    Else
                        CheckBoxRelayEthernet.Checked = False
                    End If
                Else
                    CheckBoxRelayEthernet.Enabled = False
                End If


                If Features.GPRS And Features.number_of_Relays > 0 Then
                    CheckBoxRelayGSM.Enabled = True
                    If (MyDeviceInfo.RelaySettings And Features.RELAY_MASK_GSM) = Features.RELAY_MASK_GSM Then
                        CheckBoxRelayGSM.Checked = True
                    Else
                        CheckBoxRelayGSM.Checked = False
                    End If
                Else
                    CheckBoxRelayGSM.Enabled = False
                End If


                If Features.PSTN And Features.number_of_Relays > 0 Then
                    CheckBoxRelayPSTN.Enabled = True
                    If (MyDeviceInfo.RelaySettings And Features.RELAY_MASK_PSTN) = Features.RELAY_MASK_PSTN Then
                        CheckBoxRelayPSTN.Checked = True
                    Else
                        CheckBoxRelayPSTN.Checked = False
                    End If
                Else
                    CheckBoxRelayPSTN.Enabled = False

                End If


                If Features.ISDN And Features.number_of_Relays > 0 Then
                    CheckBoxRelayISDN.Enabled = True
                    If (MyDeviceInfo.RelaySettings And Features.RELAY_MASK_ISDN) = Features.RELAY_MASK_ISDN Then
                        CheckBoxRelayISDN.Checked = True
                    Else
                        CheckBoxRelayISDN.Checked = False
                    End If
                Else
                    CheckBoxRelayISDN.Enabled = False
                End If

            End If
            ' First disables all seven invert boxes, then enables them up to the relay count.
            ' Under EN54_21, A and B stay disabled. Boxes beyond the count get an " (N/A)" suffix
            ' added once.
            If Features.HasRelayInverts Then
                CheckBoxRelayGInvert.Enabled = False
                CheckBoxRelayFInvert.Enabled = False
                CheckBoxRelayEInvert.Enabled = False
                CheckBoxRelayDInvert.Enabled = False
                CheckBoxRelayCInvert.Enabled = False
                CheckBoxRelayBInvert.Enabled = False
                If MyDeviceInfo.ExtraFeatures <> EXTRA_FEATURES_EN54_21 Then
                    CheckBoxRelayAInvert.Enabled = True
                Else
                    CheckBoxRelayAInvert.Enabled = False
                End If

                If Features.number_of_Relays >= 2 Then
                    If MyDeviceInfo.ExtraFeatures <> EXTRA_FEATURES_EN54_21 Then
                        CheckBoxRelayBInvert.Enabled = True
                    Else
                        CheckBoxRelayBInvert.Enabled = False
                    End If
                Else
                    ShowSuffix(CheckBoxRelayBInvert, " (N/A)", True)
                End If
                If Features.number_of_Relays >= 3 Then
                    CheckBoxRelayCInvert.Enabled = True
                Else
                    ShowSuffix(CheckBoxRelayCInvert, " (N/A)", True)
                End If
                If Features.number_of_Relays >= 4 Then
                    CheckBoxRelayDInvert.Enabled = True
                Else
                    ShowSuffix(CheckBoxRelayDInvert, " (N/A)", True)
                End If
                If Features.number_of_Relays >= 5 Then
                    CheckBoxRelayEInvert.Enabled = True
                Else
                    ShowSuffix(CheckBoxRelayEInvert, " (N/A)", True)
                End If
                If Features.number_of_Relays >= 6 Then
                    CheckBoxRelayFInvert.Enabled = True
                Else
                    ShowSuffix(CheckBoxRelayFInvert, " (N/A)", True)
                End If
                If Features.number_of_Relays >= 7 Then
                    CheckBoxRelayGInvert.Enabled = True
                Else
                    ShowSuffix(CheckBoxRelayGInvert, " (N/A)", True)
                End If
                ' RelayInverts holds one bit per relay: bit value 1 is A, 2 is B, and so on up to
                ' 64 for G. Example: RelayInverts = 5 checks A and C and clears the rest. Check
                ' states are set even on disabled boxes.
                If CBool(MyDeviceInfo.RelayInverts And 1) Then
                    CheckBoxRelayAInvert.Checked = True
                Else
                    CheckBoxRelayAInvert.Checked = False
                End If
                If CBool(MyDeviceInfo.RelayInverts And 2) Then
                    CheckBoxRelayBInvert.Checked = True
                Else
                    CheckBoxRelayBInvert.Checked = False
                End If
                If CBool(MyDeviceInfo.RelayInverts And 4) Then
                    CheckBoxRelayCInvert.Checked = True
                Else
                    CheckBoxRelayCInvert.Checked = False
                End If
                If CBool(MyDeviceInfo.RelayInverts And 8) Then
                    CheckBoxRelayDInvert.Checked = True
                Else
                    CheckBoxRelayDInvert.Checked = False
                End If
                If CBool(MyDeviceInfo.RelayInverts And 16) Then
                    CheckBoxRelayEInvert.Checked = True
                Else
                    CheckBoxRelayEInvert.Checked = False
                End If
                If CBool(MyDeviceInfo.RelayInverts And 32) Then
                    CheckBoxRelayFInvert.Checked = True
                Else
                    CheckBoxRelayFInvert.Checked = False
                End If
                If CBool(MyDeviceInfo.RelayInverts And 64) Then
                    CheckBoxRelayGInvert.Checked = True
                Else
                    CheckBoxRelayGInvert.Checked = False
                End If
            Else
                ' Without invert support the whole group is disabled and no check box is loaded.
                GroupBoxRelaysInverts.Enabled = False
            End If

            ' A follower row is editable when the slot is below the relay count and either EN54_21
            ' is off or the slot is C or later. Example: with EN54_21 and 4 relays, rows 3 and 4
            ' are filled, and rows 1, 2 and 5 to 7 are marked unavailable. These lookups index
            ' cntrl(0) directly, so every follower control name must exist.
            If Features.HasRelayFollowers Then
                For i As Integer = 0 To 6
                    If (MyDeviceInfo.ExtraFeatures <> EXTRA_FEATURES_EN54_21 Or i >= 2) And i < Features.number_of_Relays Then
                        cntrl = GroupBoxRelayFollowers.Controls.Find("LabelRelayFollowerRelay" & CStr(i + 1), False)
                        labelToUpdate = CType(cntrl(0), Label)
                        ' Removes the marker that the unavailable branch appends, so a row can
                        ' move between the two states on later calls.
                        labelToUpdate.Text = labelToUpdate.Text.Replace(" (Not available)", "")

                        ' The pin list offers None (0) and then pins 1 to number_of_pins. When
                        ' number_of_pins is 0, only None is offered.
                        Dim dataSource As New Dictionary(Of Integer, String)
                        dataSource.Add(0, "None")
                        For j As Integer = 1 To Features.number_of_pins
                            dataSource.Add(j, j.ToString)
                        Next

                        cntrl = GroupBoxRelayFollowers.Controls.Find("ComboBoxRelayFollowerPinRelay" & (i + 1).ToString, False)
                        comboToUpdate = CType(cntrl(0), ComboBox)
                        comboToUpdate.Enabled = True
                        comboToUpdate.DataSource = New BindingSource(dataSource, Nothing)

                        ' Set after DataSource so the device's pin number is matched against the
                        ' bound keys.
                        comboToUpdate.SelectedValue = MyDeviceInfo.RelayFollowerPinRelay(i)

                        cntrl = GroupBoxRelayFollowers.Controls.Find("TextBoxRelayFollowerOpenDelayRelay" & (i + 1).ToString, False)
                        ControlToUpdate = CType(cntrl(0), TextBox)
                        ControlToUpdate.Enabled = True
                        ControlToUpdate.Text = MyDeviceInfo.RelayFollowerOpenDelayRelay(i).ToString

                        ' Open and close delay units share the same keys: 1 sec, 2 min, 3 hrs.
                        ' There is no 0 key, so a stored unit of 0 matches no item.
                        dataSource.Clear()
                        dataSource.Add(1, "sec")
                        dataSource.Add(2, "min")
                        dataSource.Add(3, "hrs")
                        cntrl = GroupBoxRelayFollowers.Controls.Find("ComboBoxRelayFollowerOpenDelayUnitsRelay" & (i + 1).ToString, False)
                        comboToUpdate = CType(cntrl(0), ComboBox)
                        comboToUpdate.Enabled = True
                        comboToUpdate.DataSource = New BindingSource(dataSource, Nothing)

                        comboToUpdate.SelectedValue = MyDeviceInfo.RelayFollowerOpenDelayUnitsRelay(i)


                        cntrl = GroupBoxRelayFollowers.Controls.Find("TextBoxRelayFollowerCloseDelayRelay" & (i + 1).ToString, False)
                        ControlToUpdate = CType(cntrl(0), TextBox)
                        ControlToUpdate.Enabled = True
                        ControlToUpdate.Text = MyDeviceInfo.RelayFollowerCloseDelayRelay(i).ToString


                        dataSource.Clear()
                        dataSource.Add(1, "sec")
                        dataSource.Add(2, "min")
                        dataSource.Add(3, "hrs")
                        cntrl = GroupBoxRelayFollowers.Controls.Find("ComboBoxRelayFollowerCloseDelayUnitsRelay" & (i + 1).ToString, False)
                        comboToUpdate = CType(cntrl(0), ComboBox)
                        comboToUpdate.Enabled = True
                        comboToUpdate.DataSource = New BindingSource(dataSource, Nothing)

                        comboToUpdate.SelectedValue = MyDeviceInfo.RelayFollowerCloseDelayUnitsRelay(i)


                        cntrl = GroupBoxRelayFollowers.Controls.Find("CheckBoxRelayFollowerInvertRelay" & (i + 1).ToString, False)

                        checkboxToUpdate = CType(cntrl(0), CheckBox)
                        checkboxToUpdate.Enabled = True
                        ' The stored follower invert value is assigned straight to Checked.
                        checkboxToUpdate.Checked = MyDeviceInfo.RelayFollowerInvertRelay(i)

                    Else
                        cntrl = GroupBoxRelayFollowers.Controls.Find("LabelRelayFollowerRelay" & CStr(i + 1), False)
                        labelToUpdate = CType(cntrl(0), Label)
                        ' The Contains check appends the marker only once. Values in unavailable
                        ' rows are left untouched; only Enabled changes.
                        If Not labelToUpdate.Text.Contains("Not available") Then labelToUpdate.Text &= " (Not available)"

                        cntrl = GroupBoxRelayFollowers.Controls.Find("ComboBoxRelayFollowerPinRelay" & CStr(i + 1), False)
                        comboToUpdate = CType(cntrl(0), ComboBox)
                        comboToUpdate.Enabled = False

                        cntrl = GroupBoxRelayFollowers.Controls.Find("TextBoxRelayFollowerOpenDelayRelay" & CStr(i + 1), False)
                        ControlToUpdate = CType(cntrl(0), TextBox)

                        ControlToUpdate.Enabled = False

                        cntrl = GroupBoxRelayFollowers.Controls.Find("ComboBoxRelayFollowerOpenDelayUnitsRelay" & CStr(i + 1), False)
                        comboToUpdate = CType(cntrl(0), ComboBox)
                        comboToUpdate.Enabled = False

                        cntrl = GroupBoxRelayFollowers.Controls.Find("TextBoxRelayFollowerCloseDelayRelay" & CStr(i + 1), False)

                        ControlToUpdate = CType(cntrl(0), TextBox)
                        ControlToUpdate.Enabled = False

                        cntrl = GroupBoxRelayFollowers.Controls.Find("ComboBoxRelayFollowerCloseDelayUnitsRelay" & CStr(i + 1), False)
                        comboToUpdate = CType(cntrl(0), ComboBox)
                        comboToUpdate.Enabled = False
                        cntrl = GroupBoxRelayFollowers.Controls.Find("CheckBoxRelayFollowerInvertRelay" & CStr(i + 1), False)

                        checkboxToUpdate = CType(cntrl(0), CheckBox)
                        checkboxToUpdate.Enabled = False
                    End If
                Next

            Else
                GroupBoxRelayFollowers.Enabled = False
            End If
            ' Without relay-function support this section does nothing, and any visibility or
            ' enabled state set earlier stays.
            If Features.HasRelayFunction Then

                For i As Integer = 0 To 6
                    If i < Features.number_of_Relays Then
                        cntrl = FlowLayoutPanelRelayFunction.Controls.Find("ComboBoxRelayFunction" & CStr(i + 1), False)
                        comboToUpdate = CType(cntrl(0), ComboBox)
                        ' DataSource is cleared before Items.Clear because WinForms does not allow
                        ' editing Items while a DataSource is set. After the clear the count is
                        ' zero, so the list is rebuilt on every call.
                        comboToUpdate.DataSource = Nothing
                        comboToUpdate.Items.Clear()
                        ' Show the dictionary text and return the integer key. This lets
                        ' SelectedValue take the RelayFunction code directly: 0 None, 1 Input
                        ' follower, 2 Alarm ack, 3 Trouble reporting.
                        comboToUpdate.DisplayMember = "Value"
                        comboToUpdate.ValueMember = "Key"
                        If comboToUpdate.Items.Count = 0 Then
                            Dim dataSource As New Dictionary(Of Integer, String)
                            dataSource.Add(0, "None")
                            dataSource.Add(1, "Input follower")
                            dataSource.Add(2, "Alarm ack")
                            dataSource.Add(3, "Trouble reporting")
                            comboToUpdate.DataSource = New BindingSource(dataSource, Nothing)
                        End If
                        comboToUpdate.SelectedValue = MyDeviceInfo.RelayFunction(i)
                    Else
                        ' For slots beyond the relay count only the label is marked, once; the
                        ' combo keeps its previous state.
                        cntrl = FlowLayoutPanelRelayFunction.Controls.Find("LabelRelayFunction" & CStr(i + 1), False)
                        labelToUpdate = CType(cntrl(0), Label)
                        If Not labelToUpdate.Text.Contains("Not available") Then labelToUpdate.Text &= " (Not available)"
                    End If
                Next


            End If

        Catch ex As Exception
            ' An exception anywhere skips every later section, so controls after the failing step
            ' keep their previous state.
            log.ErrorLogging(ex, "")
        End Try
    End Sub
    ''' <summary>
    ''' Bit i of RelayStatus means relay i+1 is closed, shown by a visible image and a "Closed"
    ''' label. Example: RelayStatus = 5 gives relays 1 and 3 Closed and relay 2 Open. Slots from the
    ''' relay count up to 8 are hidden and labelled "(Not Available)".
    ''' </summary>
    Private Sub DisplayRelayStatus()
        Dim cntrl() As Object
        Dim pictureToUpdate As New PictureBox
        Dim labelToUpdate As New Label
        Try

            For i As Integer = 0 To Features.number_of_Relays - 1
                ' The status image and label for each relay are direct children of the SMS group,
                ' named with the 1-based relay number.
                cntrl = GroupBoxRelaySMS.Controls.Find("ImageRelay" & CStr(i + 1), False)
                If cntrl.Length > 0 Then
                    pictureToUpdate = CType(cntrl(0), PictureBox)
                End If
                cntrl = GroupBoxRelaySMS.Controls.Find("LabelRelay" & CStr(i + 1), False)
                If cntrl.Length > 0 Then
                    labelToUpdate = CType(cntrl(0), Label)
                End If
                ' if it is connected 
                If (MyDeviceInfo.RelayStatus And CLng(2 ^ i)) = 2 ^ i Then
                    pictureToUpdate.Visible = True
                    labelToUpdate.Text = "Closed"
                Else
                    pictureToUpdate.Visible = False
                    labelToUpdate.Text = "Open"
                End If

            Next
            ' Example: with 3 relays this hides ImageRelay4 to ImageRelay8 and sets their labels
            ' to "(Not Available)"; names that don't exist are skipped.
            For i As Integer = Features.number_of_Relays To 7
                cntrl = GroupBoxRelaySMS.Controls.Find("ImageRelay" & CStr(i + 1), False)
                If cntrl.Length > 0 Then
                    pictureToUpdate = CType(cntrl(0), PictureBox)
                    pictureToUpdate.Visible = False
                End If

                cntrl = GroupBoxRelaySMS.Controls.Find("LabelRelay" & CStr(i + 1), False)
                If cntrl.Length > 0 Then
                    labelToUpdate = CType(cntrl(0), Label)
                    labelToUpdate.Text = "(Not Available)"

                End If
            Next

        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Adds the suffix to the control's text, or takes it off, once however often the page is shown.
    ''' </summary>
    Private Shared Sub ShowSuffix(control As Control, suffix As String, shown As Boolean)
        ' Removes every copy of the suffix, then adds one back only when shown is True. Example:
        ' "PSTN fault" with the marker added twice still ends with a single marker. The suffix
        ' must not be empty, because String.Replace rejects an empty search string.
        control.Text = control.Text.Replace(suffix, "") & If(shown, suffix, "")
    End Sub
#End Region

End Class
