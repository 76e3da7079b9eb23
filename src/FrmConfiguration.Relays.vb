Partial Public Class FrmConfiguration
    Inherits Form

#Region "Relays"

    ''' <summary>
    ''' Runs on the BackgroundWorker thread. Reads each relay setting that the device's Features
    ''' allow into MyDeviceInfo, one query per setting, and lists every failed setting to the
    ''' operator at the end. Relay registers: %I201 trouble mask, %I202 inverts, %I203 to %I209
    ''' the Ethernet, poll, PSTN, UMTS, Wi-Fi, general and FTC fault relays; for relay n (1 = A)
    ''' %I21n SMS number, %I22n activation, %I23n deactivation, %I24n function, %I25n follower
    ''' pin, %I26n and %I27n open delay and units, %I28n and %I29n close delay and units, %I30n
    ''' follower invert.
    ''' </summary>
    Private Sub RefreshRelayData()

        ' Gathers the label of every setting whose query fails. The same builder is passed to each
        ' QuerySetting call and handed to ReportUnrecovered once all reads are done.
        Dim errMsg As New System.Text.StringBuilder
        Dim cc As ClsComms
        Dim value As String

        Try
            ' Local alias used only for the preamble command; the setting reads go through
            ' QuerySetting.
            cc = comms

            ' Verify access level
            If CheckPassword() Then

                ' Disable GSM and Status Updates
                ReceiveData = cc.SendCommand("ATE0V1%I1=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)

                ' Mode 7 (EN54-21) reserves relays A and B, which DisplayRelayInformation locks.
                If Features.HasExtraFeatures Then
                    ' Read before the relays because DisplayRelayInformation and ValidateRelayData
                    ' both test ExtraFeatures to decide whether relays A and B are locked.
                    value = QuerySetting("AT%T8?", "Extra Features", errMsg)
                    ' This and every later `IsNot Nothing` check share one rule: a query that
                    ' yields Nothing leaves the MyDeviceInfo field as it was, so one failed
                    ' setting does not wipe the earlier value.
                    If value IsNot Nothing Then MyDeviceInfo.ExtraFeatures = CInt(value)
                End If

                ' Touch NG units name one relay per fault (0 = none, 1 = A to 7 = G); the others
                ' hold one trouble mask made of the RELAY_MASK bits.
                If Features.IsTouchNG Then
                    ' Each fault relay is read only when its path exists, and UpdateRelayData
                    ' sends under the same conditions. Poll is the only fault relay with no
                    ' feature gate.
                    If Features.Ethernet Then
                        value = QuerySetting("AT%I203?", "Ethernet Fault Relay", errMsg)
                        If value IsNot Nothing Then MyDeviceInfo.EthFaultRelay = CInt(value)
                    End If
                    value = QuerySetting("AT%I204?", "Poll Fault Relay", errMsg)
                    If value IsNot Nothing Then MyDeviceInfo.PollFaultRelay = CInt(value)
                    If Features.PSTN Then
                        value = QuerySetting("AT%I205?", "PSTN Fault Relay", errMsg)
                        If value IsNot Nothing Then MyDeviceInfo.PSTNFaultRelay = CInt(value)
                    End If
                    If Features.GPRS Then
                        value = QuerySetting("AT%I206?", "UMTS Fault Relay", errMsg)
                        If value IsNot Nothing Then MyDeviceInfo.UMTSFaultRelay = CInt(value)
                    End If
                    If Features.WiFi Then
                        value = QuerySetting("AT%I207?", "WiFi Fault Relay", errMsg)
                        If value IsNot Nothing Then MyDeviceInfo.WifiFaultRelay = CInt(value)
                    End If
                    If Features.HasGeneralFaultRelay Then
                        value = QuerySetting("AT%I208?", "General Fault Relay", errMsg)
                        If value IsNot Nothing Then MyDeviceInfo.GeneralFaultRelay = CInt(value)
                    End If
                    If Features.HasFTCFaultRelay Then
                        value = QuerySetting("AT%I209?", "FTC Fault Relay", errMsg)
                        If value IsNot Nothing Then MyDeviceInfo.FTCFaultRelay = CInt(value)
                    End If
                Else
                    ' Non-NG units keep one RelaySettings mask instead of the per-fault relay
                    ' numbers. DisplayRelayInformation ticks a trouble box when all bits of its
                    ' mask are present.
                    value = QuerySetting("AT%I201?", "Relay Trouble Reporting", errMsg)
                    If value IsNot Nothing Then MyDeviceInfo.RelaySettings = CInt(value)
                End If

                If Features.HasRelayInverts Then
                    value = QuerySetting("AT%I202?", "Relay Inverts", errMsg)
                    If value IsNot Nothing Then MyDeviceInfo.RelayInverts = CInt(value)
                End If

                ' The first 20 percent covers the unit-wide settings; the per-relay loop spreads
                ' the remaining 80 over the relays.
                BackgroundWorker.ReportProgress(20)

                ' Only the relays the unit has are read; the arrays keep their earlier values for
                ' the rest.
                For i As Integer = 0 To Features.number_of_Relays - 1
                    ' Relay index 2 gives n = "3", so the SMS number query for relay C becomes
                    ' "AT%I213?".
                    Dim n As String = CStr(i + 1)
                    ' Chr(65 + i) maps index 0 to "A" and index 6 to "G". The resulting label
                    ' names the setting in the failure list, for example "Relay C Function".
                    Dim relay As String = "Relay " & Chr(65 + i)

                    If Features.GPRS Then
                        value = QuerySetting("AT%I21" & n & "?", relay & " SMS Number", errMsg)
                        ' SMS number and message texts are stored as returned, with no conversion.
                        ' ValidateRelayData later rewrites them from the text boxes.
                        If value IsNot Nothing Then MyDeviceInfo.RelayCallNumber(i) = value
                        value = QuerySetting("AT%I22" & n & "?", relay & " Activation Message", errMsg)
                        If value IsNot Nothing Then MyDeviceInfo.RelayActivation(i) = value
                        value = QuerySetting("AT%I23" & n & "?", relay & " Deactivation Message", errMsg)
                        If value IsNot Nothing Then MyDeviceInfo.RelayDeactivation(i) = value
                    End If

                    If Features.HasRelayFunction Then
                        value = QuerySetting("AT%I24" & n & "?", relay & " Function", errMsg)
                        ' DisplayRelayInformation selects by this value in a list keyed 0 to 3, so
                        ' any other code shows no selection.
                        If value IsNot Nothing Then MyDeviceInfo.RelayFunction(i) = CInt(value)
                    End If

                    If Features.HasRelayFollowers Then
                        value = QuerySetting("AT%I25" & n & "?", relay & " Follower Pin", errMsg)
                        If value IsNot Nothing Then MyDeviceInfo.RelayFollowerPinRelay(i) = CInt(value)
                        value = QuerySetting("AT%I26" & n & "?", relay & " Follower Open Delay", errMsg)
                        If value IsNot Nothing Then MyDeviceInfo.RelayFollowerOpenDelayRelay(i) = CInt(value)
                        value = QuerySetting("AT%I27" & n & "?", relay & " Follower Open Delay Units", errMsg)
                        ' Unit codes are matched against keys 1 to 3 (sec, min, hrs) when the page
                        ' is shown.
                        If value IsNot Nothing Then MyDeviceInfo.RelayFollowerOpenDelayUnitsRelay(i) = CInt(value)
                        value = QuerySetting("AT%I28" & n & "?", relay & " Follower Close Delay", errMsg)
                        If value IsNot Nothing Then MyDeviceInfo.RelayFollowerCloseDelayRelay(i) = CInt(value)
                        value = QuerySetting("AT%I29" & n & "?", relay & " Follower Close Delay Units", errMsg)
                        If value IsNot Nothing Then MyDeviceInfo.RelayFollowerCloseDelayUnitsRelay(i) = CInt(value)
                        value = QuerySetting("AT%I30" & n & "?", relay & " Follower Invert", errMsg)
                        ' CBool on the reply turns "0" into False and any other number into True,
                        ' mirroring the 0 or 1 that UpdateRelayData writes.
                        If value IsNot Nothing Then MyDeviceInfo.RelayFollowerInvertRelay(i) = CBool(value)
                    End If

                    ' VB's `/` gives a Double, which is rounded to an Integer for ReportProgress.
                    ' With 3 relays the bar reaches 47, 73 and 100. A unit with zero relays skips
                    ' the loop, so the division never runs.
                    BackgroundWorker.ReportProgress(20 + 80 / Features.number_of_Relays * (i + 1))
                Next

                ' Reports 100 even when the loop never ran, so the bar always completes on
                ' success.
                BackgroundWorker.ReportProgress(100)

                ' tabrelaysState is set True only when ReportUnrecovered returns True.
                ' RelayFormChanged sets it back to False once the user edits a relay control.
                If ReportUnrecovered(errMsg) Then tabrelaysState = True

            Else
                ' Invoke moves PasswordFail onto the UI thread, because this code runs on the
                ' worker thread and WinForms controls may only be touched from their own thread.
                TabControl.Invoke(New DelegatePasswordFail(AddressOf PasswordFail))
            End If

            cc = Nothing

        Catch ex As Exception
            ' A reply that fails CInt or CBool ends the refresh here without setting the state.
            log.ErrorLogging(ex, "")
            ' Pushes the bar to 100 so the progress display finishes even though the refresh
            ' stopped part-way.
            BackgroundWorker.ReportProgress(100)
        End Try
    End Sub

    ''' <summary>
    ''' Polls the live relay states (%I200): RelayStatus holds bit i set while relay i is closed.
    ''' </summary>
    Private Sub RefreshRelayStatus()
        ' Unlike RefreshRelayData, no password check or preamble command is sent before the status
        ' query.
        Try
            With comms
                'Request relay status
                ReceiveData = .SendCommand("AT%I200?" & vbCrLf, CShort(MyConnectionInfo.ConnectionType), True, 200)
                ' A reply without "OK" leaves the previous status in place.
                If ReceiveData.Contains("OK") Then
                    CleanResponse(ReceiveData, True)
                    If Trim(ReceiveData).Length > 0 Then
                        ' A cleaned reply of "5" sets bits 0 and 2, which DisplayRelayStatus shows
                        ' as relays A and C closed. A non-numeric reply makes CInt throw, and the
                        ' Catch keeps the old status.
                        MyDeviceInfo.RelayStatus = CInt(ReceiveData)
                        ' Cleared after use because ReceiveData is a form-wide field shared by the
                        ' other device commands.
                        ReceiveData = ""
                    End If
                End If
            End With
        Catch ex As Exception
            ' Failures are only logged, so the caller cannot tell a stale status from a fresh one.
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' The inverse of DisplayRelayInformation: copies the form into DesiredDeviceInfo and returns
    ''' False at the first invalid field. Only relays below the unit's count are taken, and in
    ''' extra-features mode 7 none of relays A and B, whose invert bits stay as read.
    ''' </summary>
    Private Function ValidateRelayData() As Boolean
        Try
            ' All writes go to DesiredDeviceInfo, while MyDeviceInfo keeps the last state read
            ' from the unit. UpdateRelayData sends from DesiredDeviceInfo, and the mode-7 tests
            ' here read MyDeviceInfo.
            With DesiredDeviceInfo
                For i As Integer = 0 To Features.number_of_Relays - 1
                    ' Skipping leaves DesiredDeviceInfo's entries for relays A and B untouched.
                    ' UpdateRelayData skips the same two indices, so they are never written in
                    ' this mode.
                    If MyDeviceInfo.ExtraFeatures = EXTRA_FEATURES_EN54_21 And i < 2 Then Continue For

                    If Features.GPRS Then
                        ' RTrim strips only trailing spaces; leading spaces reach
                        ' ValidatePhoneNumber unchanged.
                        Dim number As String = RTrim(RelayControl(GroupBoxRelaySMS, "TextBoxRelayPhoneNumber", i).Text)
                        If validation.ValidatePhoneNumber(number) Then
                            .RelayCallNumber(i) = number
                        Else
                            ' Returning here stops at the first bad number. Relays handled earlier
                            ' in this loop are already copied into DesiredDeviceInfo.
                            Return False
                        End If
                        ' The message texts are taken as typed, with no trimming or checking.
                        ' UpdateRelayData wraps them in double quotes.
                        .RelayActivation(i) = RelayControl(GroupBoxRelaySMS, "TextBoxRelayActivation", i).Text
                        .RelayDeactivation(i) = RelayControl(GroupBoxRelaySMS, "TextBoxRelayDeactivation", i).Text
                    End If

                    If Features.HasRelayFollowers Then
                        ' Non-numeric delays make CInt throw, which the Catch reports as invalid.
                        .RelayFollowerPinRelay(i) = RelayControl(GroupBoxRelayFollowers, "ComboBoxRelayFollowerPinRelay", i).SelectedValue
                        .RelayFollowerOpenDelayRelay(i) = CInt(RelayControl(GroupBoxRelayFollowers, "TextBoxRelayFollowerOpenDelayRelay", i).Text)
                        ' RelayControl returns Object, so SelectedValue is late-bound. A unit
                        ' combo with nothing selected yields Nothing, stored as 0, which is not
                        ' one of the 1 to 3 unit keys.
                        .RelayFollowerOpenDelayUnitsRelay(i) = RelayControl(GroupBoxRelayFollowers, "ComboBoxRelayFollowerOpenDelayUnitsRelay", i).SelectedValue
                        .RelayFollowerCloseDelayRelay(i) = CInt(RelayControl(GroupBoxRelayFollowers, "TextBoxRelayFollowerCloseDelayRelay", i).Text)
                        .RelayFollowerCloseDelayUnitsRelay(i) = RelayControl(GroupBoxRelayFollowers, "ComboBoxRelayFollowerCloseDelayUnitsRelay", i).SelectedValue
                        ' The Boolean is written out by UpdateRelayData as 0 or 1.
                        .RelayFollowerInvertRelay(i) = RelayControl(GroupBoxRelayFollowers, "CheckBoxRelayFollowerInvertRelay", i).Checked
                    End If
                Next

                If Features.IsTouchNG Then
                    ' A combo whose stored relay is missing from its list gives Nothing, stored as 0.
                    .EthFaultRelay = cbxEthFault.SelectedValue
                    .PollFaultRelay = cbxPollFault.SelectedValue
                    .PSTNFaultRelay = cbxPSTNFault.SelectedValue
                    .UMTSFaultRelay = cbxUMTSFault.SelectedValue
                    .WifiFaultRelay = cbxWifiFault.SelectedValue
                    .FTCFaultRelay = cbxFTCFault.SelectedValue
                    ' In mode 7 the general-fault list holds only a fixed Relay A under key 0.
                    If MyDeviceInfo.ExtraFeatures <> EXTRA_FEATURES_EN54_21 Then
                        .GeneralFaultRelay = cbxGeneralFault.SelectedValue
                    End If
                Else
                    ' A trouble box counts only while DisplayRelayInformation left it enabled.
                    .RelaySettings = 0
                    ' RelaySettings is rebuilt from zero, so bits outside these four masks are not
                    ' kept on save. With only Ethernet and PSTN ticked, the value is
                    ' RELAY_MASK_ETH + RELAY_MASK_PSTN.
                    If CheckBoxRelayEthernet.Enabled And CheckBoxRelayEthernet.Checked Then .RelaySettings += Features.RELAY_MASK_ETH
                    If CheckBoxRelayGSM.Enabled And CheckBoxRelayGSM.Checked Then .RelaySettings += Features.RELAY_MASK_GSM
                    If CheckBoxRelayPSTN.Enabled And CheckBoxRelayPSTN.Checked Then .RelaySettings += Features.RELAY_MASK_PSTN
                    If CheckBoxRelayISDN.Enabled And CheckBoxRelayISDN.Checked Then .RelaySettings += Features.RELAY_MASK_ISDN
                End If

                If Features.HasRelayInverts Then
                    ' One bit per relay, A in bit 0 (1) through G in bit 6 (64).
                    Dim inverts() As CheckBox = {CheckBoxRelayAInvert, CheckBoxRelayBInvert, CheckBoxRelayCInvert, CheckBoxRelayDInvert, CheckBoxRelayEInvert, CheckBoxRelayFInvert, CheckBoxRelayGInvert}
                    ' In mode 7 the locked relays A and B keep the unit's bits.
                    .RelayInverts = If(MyDeviceInfo.ExtraFeatures = EXTRA_FEATURES_EN54_21, MyDeviceInfo.RelayInverts And 3, 0)
                    ' In mode 7 with unit inverts 6 (B and C) and boxes C and D ticked: the start
                    ' is 6 And 3 = 2, indices 0 and 1 are skipped, then 4 and 8 are added, giving
                    ' 14.
                    For i As Integer = 0 To Features.number_of_Relays - 1
                        If MyDeviceInfo.ExtraFeatures = EXTRA_FEATURES_EN54_21 And i < 2 Then Continue For
                        ' 2 ^ i is a Double, so CInt turns it back into the integer bit value.
                        If inverts(i).Checked Then .RelayInverts += CInt(2 ^ i)
                    Next
                End If
            End With
            ' Reached only after every relay and group has been copied; any earlier Return False
            ' or exception leaves DesiredDeviceInfo partly filled.
            Return True
        Catch ex As Exception
            log.ErrorLogging(ex, "")
            ' Any exception, such as a non-numeric delay or a missing control in RelayControl, is
            ' reported to the caller as invalid data.
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Finds the relay's control by its 1-based name suffix, as DisplayRelayInformation does.
    ''' </summary>
    Private Function RelayControl(container As Control, name As String, i As Integer) As Object
        ' Find searches only the container's direct children. The name gets the 1-based suffix, so
        ' index 0 looks for "TextBoxRelayPhoneNumber1". If no control matches, indexing (0)
        ' throws, and ValidateRelayData turns that into False.
        Return container.Controls.Find(name & CStr(i + 1), False)(0)
    End Function

    ''' <summary>
    ''' Sends the relay settings held in DesiredDeviceInfo, one command per setting, for the
    ''' features the unit has. A command without "OK" only leaves the bar short.
    ''' </summary>
    Private Sub UpdateRelayData()
        Try
            If CheckPassword() = True Then

                ' Steps allows up to nine commands per relay (three SMS plus six follower) and
                ' nine unit-wide ones. Each OK adds 100 / Steps, rounded to an Integer by
                ' Increment: four relays give Steps 45 and increments of 2.
                Dim Steps As Integer = 9 * Features.number_of_Relays + 9
                ' The progress bar is set directly, so this method has to run on the UI thread,
                ' unlike RefreshRelayData.
                Me.ProgressBarRelay.Maximum = 100
                Me.ProgressBarRelay.Value = 0
                Me.ProgressBarRelay.Visible = True

                With comms

                    ' Same preamble as RefreshRelayData; its reply is not checked before the
                    ' settings are sent.
                    receivedata = .SendCommand("ATE0V1%I1=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)

                    If Features.IsTouchNG Then
                        If Features.Ethernet Then
                            ' The relay number is sent as a decimal integer, using the same 0 to 7
                            ' values the fault combos are keyed by.
                            receivedata = .SendCommand("AT%I203=" & DesiredDeviceInfo.EthFaultRelay & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                            If receivedata.Contains("OK") Then Me.ProgressBarRelay.Increment(100.0 / Steps)
                        End If
                        receivedata = .SendCommand("AT%I204=" & DesiredDeviceInfo.PollFaultRelay & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If receivedata.Contains("OK") Then Me.ProgressBarRelay.Increment(100.0 / Steps)
                        If Features.PSTN Then
                            receivedata = .SendCommand("AT%I205=" & DesiredDeviceInfo.PSTNFaultRelay & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                            If receivedata.Contains("OK") Then Me.ProgressBarRelay.Increment(100.0 / Steps)
                        End If
                        If Features.GPRS Then
                            receivedata = .SendCommand("AT%I206=" & DesiredDeviceInfo.UMTSFaultRelay & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                            If receivedata.Contains("OK") Then Me.ProgressBarRelay.Increment(100.0 / Steps)
                        End If
                        If Features.WiFi Then
                            receivedata = .SendCommand("AT%I207=" & DesiredDeviceInfo.WifiFaultRelay & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                            If receivedata.Contains("OK") Then Me.ProgressBarRelay.Increment(100.0 / Steps)
                        End If
                        ' In mode 7 ValidateRelayData does not copy GeneralFaultRelay from its
                        ' fixed list, so it is not sent.
                        If Features.HasGeneralFaultRelay And MyDeviceInfo.ExtraFeatures <> EXTRA_FEATURES_EN54_21 Then
                            receivedata = .SendCommand("AT%I208=" & DesiredDeviceInfo.GeneralFaultRelay & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                            If receivedata.Contains("OK") Then Me.ProgressBarRelay.Increment(100.0 / Steps)
                        End If
                        If Features.HasFTCFaultRelay Then
                            receivedata = .SendCommand("AT%I209=" & DesiredDeviceInfo.FTCFaultRelay & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                            If receivedata.Contains("OK") Then Me.ProgressBarRelay.Increment(100.0 / Steps)
                        End If
                    Else
                        receivedata = .SendCommand("AT%I201=" & DesiredDeviceInfo.RelaySettings & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If receivedata.Contains("OK") Then Me.ProgressBarRelay.Increment(100.0 / Steps)
                    End If

                    If Features.HasRelayInverts Then
                        receivedata = .SendCommand("AT%I202=" & DesiredDeviceInfo.RelayInverts & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If receivedata.Contains("OK") Then Me.ProgressBarRelay.Increment(100.0 / Steps)
                    End If

                    ' Mirrors ValidateRelayData's skip, so relays A and B keep the unit's own
                    ' settings in mode 7.
                    For i As Integer = 0 To Features.number_of_Relays - 1
                        ' Relays A and B are left alone in mode 7.
                        If MyDeviceInfo.ExtraFeatures = EXTRA_FEATURES_EN54_21 And i < 2 Then Continue For
                        ' The 1-based digit is appended to the register prefix: relay C with pin 2
                        ' sends "AT%I253=2".
                        Dim n As String = CStr(i + 1)

                        If Features.GPRS Then
                            ' The texts go between double quotes exactly as stored.
                            receivedata = .SendCommand("AT%I21" & n & "=""" & DesiredDeviceInfo.RelayCallNumber(i) & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                            ' A reply without "OK" only leaves the bar behind; the remaining
                            ' commands are still sent.
                            If receivedata.Contains("OK") Then Me.ProgressBarRelay.Increment(100.0 / Steps)
                            receivedata = .SendCommand("AT%I22" & n & "=""" & DesiredDeviceInfo.RelayActivation(i) & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                            If receivedata.Contains("OK") Then Me.ProgressBarRelay.Increment(100.0 / Steps)
                            receivedata = .SendCommand("AT%I23" & n & "=""" & DesiredDeviceInfo.RelayDeactivation(i) & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                            If receivedata.Contains("OK") Then Me.ProgressBarRelay.Increment(100.0 / Steps)
                        End If

                        If Features.HasRelayFollowers Then
                            receivedata = .SendCommand("AT%I25" & n & "=" & DesiredDeviceInfo.RelayFollowerPinRelay(i) & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                            If receivedata.Contains("OK") Then Me.ProgressBarRelay.Increment(100.0 / Steps)
                            receivedata = .SendCommand("AT%I26" & n & "=" & DesiredDeviceInfo.RelayFollowerOpenDelayRelay(i) & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                            If receivedata.Contains("OK") Then Me.ProgressBarRelay.Increment(100.0 / Steps)
                            receivedata = .SendCommand("AT%I27" & n & "=" & DesiredDeviceInfo.RelayFollowerOpenDelayUnitsRelay(i) & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                            If receivedata.Contains("OK") Then Me.ProgressBarRelay.Increment(100.0 / Steps)
                            receivedata = .SendCommand("AT%I28" & n & "=" & DesiredDeviceInfo.RelayFollowerCloseDelayRelay(i) & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                            If receivedata.Contains("OK") Then Me.ProgressBarRelay.Increment(100.0 / Steps)
                            receivedata = .SendCommand("AT%I29" & n & "=" & DesiredDeviceInfo.RelayFollowerCloseDelayUnitsRelay(i) & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                            If receivedata.Contains("OK") Then Me.ProgressBarRelay.Increment(100.0 / Steps)
                            ' Convert.ToInt32 sends True as 1 and False as 0, which
                            ' RefreshRelayData reads back with CBool.
                            receivedata = .SendCommand("AT%I30" & n & "=" & Convert.ToInt32(DesiredDeviceInfo.RelayFollowerInvertRelay(i)) & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                            If receivedata.Contains("OK") Then Me.ProgressBarRelay.Increment(100.0 / Steps)
                        End If
                    Next
                End With

                ' Reached only when no exception occurs. On an exception the Catch logs it and the
                ' bar stays visible.
                Me.ProgressBarRelay.Visible = False
            End If
        Catch ex As Exception
            ' Errors are logged only; the commands sent before the failure stay applied on the
            ' unit.
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Marks the relay page as holding unsaved edits. Changes raised while
    ''' DisplayRelayInformation fills the controls are the form loading, not the user.
    ''' </summary>
    Private Sub RelayFormChanged(sender As Object, e As EventArgs) Handles CheckBoxRelayAInvert.CheckedChanged, CheckBoxRelayBInvert.CheckedChanged, CheckBoxRelayCInvert.CheckedChanged, CheckBoxRelayDInvert.CheckedChanged, CheckBoxRelayEInvert.CheckedChanged, CheckBoxRelayFInvert.CheckedChanged, CheckBoxRelayGInvert.CheckedChanged,
            CheckBoxRelayFollowerInvertRelay1.CheckedChanged, CheckBoxRelayFollowerInvertRelay2.CheckedChanged, CheckBoxRelayFollowerInvertRelay3.CheckedChanged, CheckBoxRelayFollowerInvertRelay4.CheckedChanged,
            ComboBoxRelayFollowerPinRelay1.SelectedIndexChanged, ComboBoxRelayFollowerPinRelay2.SelectedIndexChanged, ComboBoxRelayFollowerPinRelay3.SelectedIndexChanged, ComboBoxRelayFollowerPinRelay4.SelectedIndexChanged,
            ComboBoxRelayFollowerOpenDelayUnitsRelay1.SelectedIndexChanged, ComboBoxRelayFollowerOpenDelayUnitsRelay2.SelectedIndexChanged, ComboBoxRelayFollowerOpenDelayUnitsRelay3.SelectedIndexChanged, ComboBoxRelayFollowerOpenDelayUnitsRelay4.SelectedIndexChanged, ComboBoxRelayFollowerOpenDelayUnitsRelay5.SelectedIndexChanged, ComboBoxRelayFollowerOpenDelayUnitsRelay6.SelectedIndexChanged, ComboBoxRelayFollowerOpenDelayUnitsRelay7.SelectedIndexChanged,
            ComboBoxRelayFollowerCloseDelayUnitsRelay1.SelectedIndexChanged, ComboBoxRelayFollowerCloseDelayUnitsRelay2.SelectedIndexChanged, ComboBoxRelayFollowerCloseDelayUnitsRelay3.SelectedIndexChanged, ComboBoxRelayFollowerCloseDelayUnitsRelay4.SelectedIndexChanged, ComboBoxRelayFollowerCloseDelayUnitsRelay5.SelectedIndexChanged, ComboBoxRelayFollowerCloseDelayUnitsRelay6.SelectedIndexChanged, ComboBoxRelayFollowerCloseDelayUnitsRelay7.SelectedIndexChanged,
            TextBoxRelayFollowerOpenDelayRelay1.TextChanged, TextBoxRelayFollowerOpenDelayRelay2.TextChanged, TextBoxRelayFollowerOpenDelayRelay3.TextChanged, TextBoxRelayFollowerOpenDelayRelay4.TextChanged,
            TextBoxRelayFollowerCloseDelayRelay1.TextChanged, TextBoxRelayFollowerCloseDelayRelay2.TextChanged, TextBoxRelayFollowerCloseDelayRelay3.TextChanged, TextBoxRelayFollowerCloseDelayRelay4.TextChanged,
            TextBoxRelayPhoneNumber1.TextChanged, TextBoxRelayPhoneNumber2.TextChanged, TextBoxRelayPhoneNumber3.TextChanged, TextBoxRelayPhoneNumber4.TextChanged, TextBoxRelayPhoneNumber5.TextChanged, TextBoxRelayPhoneNumber6.TextChanged, TextBoxRelayPhoneNumber7.TextChanged,
            TextBoxRelayActivation1.TextChanged, TextBoxRelayActivation2.TextChanged, TextBoxRelayActivation3.TextChanged, TextBoxRelayActivation4.TextChanged, TextBoxRelayActivation5.TextChanged, TextBoxRelayActivation6.TextChanged, TextBoxRelayActivation7.TextChanged,
            TextBoxRelayDeactivation1.TextChanged, TextBoxRelayDeactivation2.TextChanged, TextBoxRelayDeactivation3.TextChanged, TextBoxRelayDeactivation4.TextChanged, TextBoxRelayDeactivation5.TextChanged, TextBoxRelayDeactivation6.TextChanged, TextBoxRelayDeactivation7.TextChanged,
            cbxFTCFault.SelectedIndexChanged, cbxGeneralFault.SelectedIndexChanged, cbxPSTNFault.SelectedIndexChanged, cbxUMTSFault.SelectedIndexChanged, cbxWifiFault.SelectedIndexChanged
        ' These handlers fire synchronously while DisplayRelayInformation sets Text, Checked or
        ' SelectedValue, so that method's full name is on the stack then. Renaming the method,
        ' class or namespace breaks this test, and every page load would then count as a user
        ' edit.
        If Not Environment.StackTrace.Contains("IRISToolbox.FrmConfiguration.DisplayRelayInformation") Then
            ' False marks the page as differing from the last successful read, which
            ' RefreshRelayData sets back to True.
            tabrelaysState = False
        End If
    End Sub

    Private Sub ButtonRefreshRelays_Click(sender As Object, e As EventArgs) Handles ButtonRefreshRelays.Click
        ' The button re-reads through RefreshPage rather than calling RefreshRelayData itself.
        RefreshPage()
    End Sub

#End Region

End Class
