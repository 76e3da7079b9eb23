Partial Public Class FrmConfiguration
    Inherits Form

#Region "Pins"

    ''' <summary>
    ''' The 16 pin rows in pin order; index i is pin i + 1.
    ''' </summary>
    Private Function PinControls() As InputPinConfiguration()
        ' Built anew on each call from the designer fields. Callers index it 0 to 15. Most loops
        ' stop at Features.number_of_pins, but ChangeFormat, DisplayPinInformation, SetPinFormat
        ' and the default loader walk all 16 rows, including rows the unit does not have.
        Return New InputPinConfiguration() {InputPinConfiguration1, InputPinConfiguration2, InputPinConfiguration3, InputPinConfiguration4, InputPinConfiguration5, InputPinConfiguration6, InputPinConfiguration7, InputPinConfiguration8, InputPinConfiguration9, InputPinConfiguration10, InputPinConfiguration11, InputPinConfiguration12, InputPinConfiguration13, InputPinConfiguration14, InputPinConfiguration15, InputPinConfiguration16}
    End Function

    ''' <summary>
    ''' The format radios in the order of ClsDeviceInfo.AlarmProtocols, so a format indexes its radio.
    ''' </summary>
    Private Function FormatRadios() As RadioButton()
        ' RadioButtonFormat_Click maps a clicked radio back to a format with Array.IndexOf on this
        ' array, and ChangeFormat indexes it by formats(0). Reordering the array therefore changes
        ' which format each radio stands for.
        Return New RadioButton() {RadioButtonFastFormat, RadioButtonSIAFormat, RadioButtonSMSMessages, RadioButtonCIDFormat}
    End Function

    ''' <summary>
    ''' A mask holds pin i in bit i, as ImportLoad reads it: 5 (binary 101) sets pins 1 and 3.
    ''' </summary>
    Private Function JoinPinMask(bits() As Boolean) As Integer
        ' Bits at or beyond Features.number_of_pins are never added. Example: bits = {True, False,
        ' True, False, ...} gives 1 + 4 = 5, and with 16 pins all set the mask is 65535.
        Dim mask As Integer = 0
        For i As Integer = 0 To Features.number_of_pins - 1
            ' 2 ^ i is a Double in VB, so each term is converted back to Integer when it is added
            ' to mask.
            If bits(i) Then mask += 2 ^ i
        Next
        Return mask
    End Function

    ''' <summary>
    ''' Does the reverse of JoinPinMask, writing bit i of mask into bits(i) for each pin the unit
    ''' has. Array entries past the pin count are left untouched. Example: mask 6 (binary 110) gives
    ''' pin 1 False, pin 2 True and pin 3 True.
    ''' </summary>
    Private Sub SplitPinMask(mask As Integer, bits() As Boolean)
        For i As Integer = 0 To Features.number_of_pins - 1
            ' Bit i is masked out and compared with itself, so other bits set in mask do not
            ' change the result for pin i.
            bits(i) = ((mask And (2 ^ i)) = 2 ^ i)
        Next
    End Sub

    ''' <summary>
    ''' Runs on the BackgroundWorker thread. Reads each pin's format (^F), message (^A), restore
    ''' message (^B, non-combined only), SMS number (^C, SMS pins only) and pull up/down option
    ''' (^P), then the four masks, into MyDeviceInfo. Failed settings are listed to the operator.
    ''' </summary>
    Private Sub RefreshPinData()
        ' Holds the names of settings that fail. ReportUnrecovered receives them after all
        ' queries, and its result decides whether the pins tab is marked as loaded.
        Dim errMsg As New System.Text.StringBuilder
        Dim reply As String
        Try
            ' When the password check fails, no query is sent. PasswordFail is then run through
            ' TabControl.Invoke, because this method runs on the worker thread rather than the
            ' form's thread.
            If CheckPassword() Then
                ' Sent once before any per-pin query; the reply is stored in ReceiveData but not
                ' inspected.
                ReceiveData = comms.SendCommand("ATE0V1%I1=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)

                For i As Integer = 0 To Features.number_of_pins - 1
                    Dim n As String = (i + 1).ToString
                    ' Each query is guarded by IsNot Nothing, so a failed read leaves the existing
                    ' MyDeviceInfo value as it was instead of clearing it.
                    reply = QuerySetting("AT^F" & n & "?", "Pin " & n & " Format", errMsg)
                    If reply IsNot Nothing Then MyDeviceInfo.AlarmFormat(i) = CInt(reply)
                    reply = QuerySetting("AT^A" & n & "?", "Pin " & n & " Alarm Message", errMsg)
                    If reply IsNot Nothing Then MyDeviceInfo.AlarmMessage(i) = reply
                    If Not Features.UsesCombinedAlarms Then
                        reply = QuerySetting("AT^B" & n & "?", "Pin " & n & " Restore Message", errMsg)
                        If reply IsNot Nothing Then MyDeviceInfo.RestoreMessage(i) = reply
                    End If
                    ' Uses the format just read, or the previous value if the ^F query failed, to
                    ' decide whether this pin has an SMS number to fetch.
                    If MyDeviceInfo.AlarmFormat(i) = ClsDeviceInfo.AlarmProtocols.SMS Then
                        reply = QuerySetting("AT^C" & n & "?", "Pin " & n & " Telephone Number", errMsg)
                        If reply IsNot Nothing Then MyDeviceInfo.AlarmCallNumber(i) = reply
                    End If
                    If Features.HasPinPullUpDownOption Then
                        reply = QuerySetting("AT^P" & n & "?", "Pin " & n & " Pull Up/Down", errMsg)
                        If reply IsNot Nothing Then MyDeviceInfo.PinPullUpDownOption(i) = CInt(reply)
                    End If
                    ' Progress is split into number_of_pins + 1 steps: one per pin, and the last
                    ' for the masks. With 16 pins each step is 100 / 17 ≈ 5.88, so pin 1 reports
                    ' about 6 and pin 16 about 94.
                    BackgroundWorker.ReportProgress(100 / (Features.number_of_pins + 1) * (i + 1))
                Next

                reply = QuerySetting("AT%I181?", "Inputs Enabled", errMsg)
                If reply IsNot Nothing Then
                    ' The raw enable mask is kept alongside its split booleans, which
                    ' DisplayPinInformation uses for the row check boxes.
                    MyDeviceInfo.PinEnables = CInt(reply)
                    SplitPinMask(MyDeviceInfo.PinEnables, MyDeviceInfo.PinEnabled)
                End If
                reply = QuerySetting("AT%I182?", "Input Inverts", errMsg)
                If reply IsNot Nothing Then SplitPinMask(CInt(reply), MyDeviceInfo.PinInvert)
                reply = QuerySetting("AT%T9?", "Tamper Monitors", errMsg)
                If reply IsNot Nothing Then
                    ' The tamper mask is likewise stored raw in PinTamperResult and split into
                    ' PinTamperMonitor.
                    MyDeviceInfo.PinTamperResult = CInt(reply)
                    SplitPinMask(MyDeviceInfo.PinTamperResult, MyDeviceInfo.PinTamperMonitor)
                End If
                reply = QuerySetting("AT%I183?", "Alarm Message Enableds", errMsg)
                If reply IsNot Nothing Then SplitPinMask(CInt(reply), MyDeviceInfo.AlarmMessageEnabled)

                ' Pushes the bar to 100 even when some mask queries failed.
                BackgroundWorker.ReportProgress(100)

                ' tabpinsState is only ever set to True here; when ReportUnrecovered returns False
                ' it keeps its previous value.
                If ReportUnrecovered(errMsg) Then tabpinsState = True
            Else
                TabControl.Invoke(New DelegatePasswordFail(AddressOf PasswordFail))
            End If
        Catch ex As Exception
            ' Any exception skips the rest of the reads and ReportUnrecovered. The bar is still
            ' pushed to 100, and tabpinsState is left unchanged.
            log.ErrorLogging(ex, "")
            BackgroundWorker.ReportProgress(100)
        End Try
    End Sub

    ''' <summary>
    ''' Runs on the BackgroundWorker thread: the pins' present states, bit i for pin i + 1, or -1
    ''' when the unit does not answer.
    ''' </summary>
    Private Sub RefreshPinStatus()
        Try
            ' This command casts the connection type with CShort, unlike the other sends in this
            ' region.
            ReceiveData = comms.SendCommand("AT%g157?" & vbCrLf, CShort(MyConnectionInfo.ConnectionType), True, 200)
            ' Any reply without OK, such as a timeout, stores -1, which DisplayPinStatus shows as
            ' blank labels. If the cleaned text is not numeric, CInt throws, the Catch logs it,
            ' and PinStatus keeps its old value.
            If ReceiveData.Contains("OK") Then
                CleanResponse(ReceiveData, True)
                MyDeviceInfo.PinStatus = CInt(ReceiveData)
            Else
                MyDeviceInfo.PinStatus = -1
            End If
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Sets the status label of each present row from MyDeviceInfo.PinStatus. Example: a PinStatus
    ''' of 3 shows pins 1 and 2 as Closed and the rest as Open.
    ''' </summary>
    Private Sub DisplayPinStatus()
        Try
            Dim pins() As InputPinConfiguration = PinControls()
            For i As Integer = 0 To Features.number_of_pins - 1
                If MyDeviceInfo.PinStatus = -1 Then
                    pins(i).LabelStatus.Text = ""
                ElseIf (MyDeviceInfo.PinStatus And CLng(2 ^ i)) = 2 ^ i Then
                    pins(i).LabelStatus.Text = "Closed"
                Else
                    pins(i).LabelStatus.Text = "Open"
                End If
            Next
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Gives each pin row its format. The format radio and the column prompts follow pin 1.
    ''' </summary>
    Private Sub ChangeFormat(formats As ClsDeviceInfo.AlarmProtocols())
        Try
            Dim pins() As InputPinConfiguration = PinControls()
            ' Every row is set, even rows hidden for the unit's pin count, so formats must hold at
            ' least 16 entries.
            For i As Integer = 0 To 15
                pins(i).Combined = Features.UsesCombinedAlarms
                pins(i).protocol = formats(i)
            Next
            GroupBoxFormat.Visible = True
            ' The value of formats(0) is used directly as an index into FormatRadios, which
            ' depends on the radio order matching AlarmProtocols.
            FormatRadios()(formats(0)).Checked = True

            LabelFirstColumn.Visible = True
            ' Column headers follow pin 1 alone. FF shows one column, SIA shows two, and SMS and
            ' CID show three.
            LabelSecondColumn.Visible = (formats(0) <> ClsDeviceInfo.AlarmProtocols.FF)
            LabelThirdColumn.Visible = (formats(0) = ClsDeviceInfo.AlarmProtocols.SMS Or formats(0) = ClsDeviceInfo.AlarmProtocols.CID)
            ' The prompt texts are taken from pin 1's row, the same row whose format chose the
            ' case.
            With InputPinConfiguration1
                Select Case formats(0)
                    Case ClsDeviceInfo.AlarmProtocols.FF
                        LabelFirstColumn.Text = "Alarm Type"
                    Case ClsDeviceInfo.AlarmProtocols.SIA
                        LabelFirstColumn.Text = .SIAActivationPrompt
                        LabelSecondColumn.Text = .SIADeactivationPrompt
                    Case ClsDeviceInfo.AlarmProtocols.SMS
                        LabelFirstColumn.Text = .SMSPhonePrompt
                        LabelSecondColumn.Text = .SMSMessagePrompt
                        LabelThirdColumn.Text = "Restore"
                    Case ClsDeviceInfo.AlarmProtocols.CID
                        LabelFirstColumn.Text = .CIDEventPrompt
                        LabelSecondColumn.Text = .CIDGroupPrompt
                        LabelThirdColumn.Text = .CIDZonePrompt
                End Select
            End With
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the pin rows from MyDeviceInfo after ChangeFormat has set their formats. Rows past the
    ''' unit's pin count are hidden; in EN54-21 fire mode pins 1 and 2 are locked.
    ''' </summary>
    Private Sub DisplayPinInformation()
        Try
            Dim pins() As InputPinConfiguration = PinControls()
            ' Fire mode requires ExtraFeatures to equal EXTRA_FEATURES_EN54_21 exactly. The
            ' label's visibility then serves as the lock flag on the next lines.
            lblPinsFireMode.Visible = (MyDeviceInfo.ExtraFeatures = EXTRA_FEATURES_EN54_21)
            LabelPulUpDown.Visible = Features.HasPinPullUpDownOption
            For i As Integer = 0 To 15
                With pins(i)
                    .Visible = (i < Features.number_of_pins)
                    ' Disabled rows are skipped by SetPinFormat, the default loader and the column
                    ' toggles, so locked pins keep both their format and their values.
                    .Enabled = Not (lblPinsFireMode.Visible And i < 2)
                    .EnablePin = MyDeviceInfo.PinEnabled(i)
                    .InvertPin = MyDeviceInfo.PinInvert(i)
                    .MonitorTamper = MyDeviceInfo.PinTamperMonitor(i)
                    .AlarmMessageEnabled = MyDeviceInfo.AlarmMessageEnabled(i)
                    .ComboBoxPullUpDown.Visible = Features.HasPinPullUpDownOption
                    If Features.HasPinPullUpDownOption Then
                        ' The wider row leaves room for the pull up/down combo.
                        .Width = 740
                        ' The stored option number is used directly as the combo's SelectedIndex,
                        ' so option values must match the item order.
                        .ComboBoxPullUpDown.SelectedIndex = MyDeviceInfo.PinPullUpDownOption(i)
                    End If
                    ' Combined units hold alarm and restore together in AlarmMessage, so only the
                    ' alarm-side fields are filled. Non-combined units also fill the restore
                    ' fields from RestoreMessage.
                    If Features.UsesCombinedAlarms Then
                        Select Case .protocol
                            Case InputPinConfiguration.Protocols.FF
                                ' Val reads the leading number from the stored text; text with no
                                ' leading digits gives 0.
                                .FFAlarmMessage = Val(MyDeviceInfo.AlarmMessage(i))
                            Case InputPinConfiguration.Protocols.SIA
                                .SIAMessage = MyDeviceInfo.AlarmMessage(i)
                            Case InputPinConfiguration.Protocols.SMS
                                .SMSNumber = MyDeviceInfo.AlarmCallNumber(i)
                                .SMSAlarmMessage = MyDeviceInfo.AlarmMessage(i)
                            Case InputPinConfiguration.Protocols.CID
                                .CIDMessage = MyDeviceInfo.AlarmMessage(i)
                        End Select
                    Else
                        Select Case .protocol
                            Case InputPinConfiguration.Protocols.FF
                                .FFNonCombinedAlarmMessage = Val(MyDeviceInfo.AlarmMessage(i))
                            Case InputPinConfiguration.Protocols.SIA
                                .SIANonCombinedAlarmMessage = MyDeviceInfo.AlarmMessage(i)
                                .SIANonCombinedRestoreMessage = MyDeviceInfo.RestoreMessage(i)
                            Case InputPinConfiguration.Protocols.SMS
                                .SMSNumber = MyDeviceInfo.AlarmCallNumber(i)
                                .SMSNonCombinedAlarmMessage = MyDeviceInfo.AlarmMessage(i)
                                .SMSNonCombinedRestoreMessage = MyDeviceInfo.RestoreMessage(i)
                            Case InputPinConfiguration.Protocols.CID
                                .CIDNonCombinedMessage = MyDeviceInfo.AlarmMessage(i)
                        End Select
                    End If
                End With
            Next
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the pin rows into DesiredDeviceInfo. The first invalid CID message, telephone number
    ''' or over-long message is named in a message box and returns False.
    ''' </summary>
    Private Function ValidatePinsData() As Boolean
        Try
            Dim pins() As InputPinConfiguration = PinControls()
            With DesiredDeviceInfo
                ' Rows are copied in pin order, and the method returns at the first bad row.
                ' Earlier rows already hold their new values in DesiredDeviceInfo, while later
                ' rows are left unchanged.
                For i As Integer = 0 To Features.number_of_pins - 1
                    Dim p As InputPinConfiguration = pins(i)
                    Dim valid As Boolean = True
                    .AlarmFormat(i) = p.protocol
                    .PinEnabled(i) = p.EnablePin
                    .PinInvert(i) = p.InvertPin
                    .PinTamperMonitor(i) = p.MonitorTamper
                    .AlarmMessageEnabled(i) = p.AlarmMessageEnabled
                    ' The pull up/down index is copied even when the combo is hidden;
                    ' UpdatePinData sends it only when Features.HasPinPullUpDownOption is set.
                    .PinPullUpDownOption(i) = p.ComboBoxPullUpDown.SelectedIndex
                    ' Cleared first, so combined units and FF or CID rows carry an empty restore
                    ' message through the length check and the ^B send.
                    .RestoreMessage(i) = ""
                    Select Case p.protocol
                        Case InputPinConfiguration.Protocols.FF
                            .AlarmMessage(i) = If(Features.UsesCombinedAlarms, p.FFAlarmMessage, p.FFNonCombinedAlarmMessage)
                        Case InputPinConfiguration.Protocols.SIA
                            If Features.UsesCombinedAlarms Then
                                .AlarmMessage(i) = p.SIAMessage
                            Else
                                .AlarmMessage(i) = p.SIANonCombinedAlarmMessage
                                .RestoreMessage(i) = p.SIANonCombinedRestoreMessage
                            End If
                        Case InputPinConfiguration.Protocols.SMS
                            ' Only SMS and CID rows can set valid to False; FF and SIA rows always
                            ' pass this check.
                            .AlarmCallNumber(i) = p.SMSNumber
                            valid = validation.ValidatePhoneNumber(.AlarmCallNumber(i))
                            If Features.UsesCombinedAlarms Then
                                .AlarmMessage(i) = p.SMSAlarmMessage
                            Else
                                .AlarmMessage(i) = p.SMSNonCombinedAlarmMessage
                                .RestoreMessage(i) = p.SMSNonCombinedRestoreMessage
                            End If
                        Case InputPinConfiguration.Protocols.CID
                            If Features.UsesCombinedAlarms Then
                                .AlarmMessage(i) = p.CIDMessage
                                ' Combined and non-combined CID messages are checked by different
                                ' validators.
                                valid = validation.ValidateCIDMessage(.AlarmMessage(i))
                            Else
                                .AlarmMessage(i) = p.CIDNonCombinedMessage
                                valid = validation.ValidateNonCombinedCIDMessage(.AlarmMessage(i))
                            End If
                    End Select
                    If Not valid Then
                        ' Picks CID or telephone wording by protocol, since those are the only two
                        ' cases that can fail.
                        MsgBox("Pin " & (i + 1) & ": invalid " & If(p.protocol = InputPinConfiguration.Protocols.CID, "CID message (event 3 digits, group 2, zone 3)", "telephone number (digits only)") & ". Please correct it and try again.")
                        Return False
                    End If
                    ' Or evaluates both lengths. A combined message that holds both alarm and
                    ' restore text counts as one string against PIN_ALARM_MAX_LEN.
                    If .AlarmMessage(i).Length > PIN_ALARM_MAX_LEN Or .RestoreMessage(i).Length > PIN_ALARM_MAX_LEN Then
                        MsgBox("Pin " & (i + 1) & ": a message is longer than " & PIN_ALARM_MAX_LEN & " characters. Please shorten it and try again.")
                        Return False
                    End If
                Next
                ' Only the enable and tamper masks are stored back. UpdatePinData joins the invert
                ' and message-enabled masks itself when it sends them.
                .PinEnables = JoinPinMask(.PinEnabled)
                .PinTamperResult = JoinPinMask(.PinTamperMonitor)
            End With
            Return True
        Catch ex As Exception
            log.ErrorLogging(ex, "")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends one pin setting; an OK moves the bar on by one.
    ''' </summary>
    Private Sub SendPinSetting(command As String)
        ReceiveData = comms.SendCommand(command & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
        ' A reply without OK leaves the bar unmoved and is recorded nowhere else, so a bar that
        ' stops short shows how many sends failed.
        If ReceiveData.Contains("OK") Then
            Me.ProgressBarPins.Increment(1)
        End If
    End Sub

    ''' <summary>
    ''' Sends DesiredDeviceInfo's pin settings, the same registers RefreshPinData reads. Also called
    ''' after an import. A command the unit does not answer with OK is not retried.
    ''' </summary>
    Private Sub UpdatePinData()
        If CheckPassword() = True Then
            ' Five per pin plus four; with 16 pins that is 84. Pins that skip ^B, ^C or ^P send
            ' fewer commands, so the bar's final value varies with the settings.
            Me.ProgressBarPins.Maximum = 5 * Features.number_of_pins + 4
            Me.ProgressBarPins.Value = 0
            Me.ProgressBarPins.Visible = True

            With DesiredDeviceInfo
                ' The initial command also moves the bar when it is answered with OK.
                SendPinSetting("ATE0V1%I1=0")
                For i As Integer = 0 To Features.number_of_pins - 1
                    Dim n As String = (i + 1).ToString
                    SendPinSetting("AT^F" & n & "=" & CInt(.AlarmFormat(i)))
                    ' Each "" inside a VB string yields one quote character, so the message is
                    ' sent wrapped in double quotes.
                    SendPinSetting("AT^A" & n & "=""" & .AlarmMessage(i) & """")
                    If Not Features.UsesCombinedAlarms Then
                        SendPinSetting("AT^B" & n & "=""" & .RestoreMessage(i) & """")
                    End If
                    ' The number is sent only for SMS pins, matching the condition RefreshPinData
                    ' uses when reading.
                    If .AlarmFormat(i) = ClsDeviceInfo.AlarmProtocols.SMS Then
                        SendPinSetting("AT^C" & n & "=""" & .AlarmCallNumber(i) & """")
                    End If
                    If Features.HasPinPullUpDownOption Then
                        SendPinSetting("AT^P" & n & "=" & .PinPullUpDownOption(i))
                    End If
                Next
                ' PinEnables and PinTamperResult come from ValidatePinsData. The invert and
                ' message-enabled masks are joined here from their boolean arrays.
                SendPinSetting("AT%I181=" & .PinEnables)
                SendPinSetting("AT%I182=" & JoinPinMask(.PinInvert))
                SendPinSetting("AT%T9=" & .PinTamperResult)
                SendPinSetting("AT%I183=" & JoinPinMask(.AlarmMessageEnabled))
            End With

            ' Hides the bar and sets Maximum back to 100 after the last send.
            Me.ProgressBarPins.Visible = False
            Me.ProgressBarPins.Maximum = 100
        End If
    End Sub

    ''' <summary>
    ''' Gives every unlocked pin row the format; the other rows keep theirs.
    ''' </summary>
    Private Sub SetPinFormat(format As ClsDeviceInfo.AlarmProtocols)
        Dim pins() As InputPinConfiguration = PinControls()
        ' formats(15) declares 16 entries, indices 0 to 15, which is what ChangeFormat expects.
        Dim formats(15) As ClsDeviceInfo.AlarmProtocols
        For i As Integer = 0 To 15
            ' Locked rows pass their current protocol, so ChangeFormat, which sets every row,
            ' leaves them as they are.
            If pins(i).Enabled Then
                formats(i) = format
            Else
                formats(i) = pins(i).protocol
            End If
        Next
        ChangeFormat(formats)
    End Sub

    Private Sub RadioButtonFormat_Click(sender As Object, e As EventArgs) Handles RadioButtonFastFormat.Click, RadioButtonSIAFormat.Click, RadioButtonSMSMessages.Click, RadioButtonCIDFormat.Click
        Try
            ' The radio's position in FormatRadios equals its format value because of that array's
            ' order, and the position is converted to AlarmProtocols for SetPinFormat.
            SetPinFormat(Array.IndexOf(FormatRadios(), sender))
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Puts every unlocked pin into the button's format with that format's default messages:
    ''' FF Alarm/Restore, SIA BAnn/BRnn (or empty), SMS "Pin n Alarm"/"Pin n Restore", CID event
    ''' 130 group 01 zone n with restore.
    ''' </summary>
    Private Sub ButtonLoadDefaults_Click(sender As Object, e As EventArgs) Handles ButtonLoadFF.Click, ButtonLoadSIA.Click, ButtonLoadEmptySIA.Click, ButtonLoadSMS.Click, ButtonLoadCID.Click
        Try
            Dim pins() As InputPinConfiguration = PinControls()
            ' Both SIA buttons fall to the Else branch, so any sender other than the FF, SMS or
            ' CID button selects SIA.
            If sender Is ButtonLoadFF Then
                SetPinFormat(ClsDeviceInfo.AlarmProtocols.FF)
            ElseIf sender Is ButtonLoadSMS Then
                SetPinFormat(ClsDeviceInfo.AlarmProtocols.SMS)
            ElseIf sender Is ButtonLoadCID Then
                SetPinFormat(ClsDeviceInfo.AlarmProtocols.CID)
            Else
                SetPinFormat(ClsDeviceInfo.AlarmProtocols.SIA)
            End If
            ' Rows locked by fire mode keep their messages as well as the format that SetPinFormat
            ' kept.
            For i As Integer = 0 To 15
                Dim n As Integer = i + 1
                If pins(i).Enabled Then
                    If sender Is ButtonLoadFF Then
                        ' The FF default is written to the non-combined field. The SIA, SMS and
                        ' CID defaults go to the combined fields.
                        pins(i).FFNonCombinedAlarmMessage = 1
                    ElseIf sender Is ButtonLoadSIA Then
                        ' For pin 5 this gives "BA05_BR05".
                        pins(i).SIAMessage = "BA" & n.ToString("00") & "_BR" & n.ToString("00")
                    ElseIf sender Is ButtonLoadEmptySIA Then
                        pins(i).SIAMessage = "_"
                    ElseIf sender Is ButtonLoadSMS Then
                        ' For pin 3 this gives "Pin 3 Alarm'Pin 3 Restore", with the apostrophe
                        ' joining the alarm and restore texts in one string.
                        pins(i).SMSAlarmMessage = "Pin " & n & " Alarm'Pin " & n & " Restore"
                    Else
                        ' The zone is the pin number padded to three digits; pin 12 gives "012".
                        pins(i).CIDMessage = "~313001" & n.ToString("000")
                    End If
                End If
            Next
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Flips the column's hidden global box and gives its state to every unlocked pin row.
    ''' </summary>
    Private Sub LabelInvertAll_Click(sender As Object, e As EventArgs) Handles LabelInvertAll.Click
        ' The hidden box only stores the column state. Each click flips it, so clicks alternately
        ' set and clear the column on unlocked rows, whatever each row held before.
        CheckBoxInvertGlobal.Checked = Not CheckBoxInvertGlobal.Checked
        For Each pin As InputPinConfiguration In PinControls()
            If pin.Enabled Then pin.InvertPin = CheckBoxInvertGlobal.Checked
        Next
    End Sub

    Private Sub LabelPinEnabledAll_Click(sender As Object, e As EventArgs) Handles LabelPinEnabledAll.Click
        ' Same toggle for the enable column; locked rows keep their enable state.
        CheckBoxEnableGlobal.Checked = Not CheckBoxEnableGlobal.Checked
        For Each pin As InputPinConfiguration In PinControls()
            If pin.Enabled Then pin.EnablePin = CheckBoxEnableGlobal.Checked
        Next
    End Sub

    Private Sub LabelMonitorAll_Click(sender As Object, e As EventArgs) Handles LabelMonitorAll.Click
        ' Same toggle for the tamper monitor column; locked rows keep their setting.
        CheckBoxMonitorGlobal.Checked = Not CheckBoxMonitorGlobal.Checked
        For Each pin As InputPinConfiguration In PinControls()
            If pin.Enabled Then pin.MonitorTamper = CheckBoxMonitorGlobal.Checked
        Next
    End Sub

    Private Sub ButtonRefreshPins_Click(sender As Object, e As EventArgs) Handles ButtonRefreshPins.Click
        ' Reloads the page through RefreshPage rather than calling RefreshPinData directly.
        RefreshPage()
    End Sub

#End Region
End Class
