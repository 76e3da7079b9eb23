Partial Public Class FrmConfiguration
    Inherits Form

#Region "PSTN"

    ' The telephone-line settings are held in the %P registers, one per setting, as the unit
    ' keeps the WiFi settings in %W and the dial port ones in %D. Numbers are sent in quotes,
    ' levels and periods bare:
    ' %P0 ARC main number, %P1 ARC backup number, %P2 audio (0 low, 1 high),
    ' %P3 tone detect (1 low, 0 high), %P4 test alarm period in hours,
    ' %P5 polling main number, %P6 polling backup number, %P7 poll period in hours.

    ''' <summary>
    ''' Runs on the BackgroundWorker thread. Reads the telephone-line settings into MyDeviceInfo;
    ''' the test alarm period only where the unit has the PSTN test alarm. The names of failed
    ''' settings are collected and shown together; tabpstnState is set only when none failed.
    ''' </summary>
    Private Sub RefreshPSTNData()

        Dim errMsg As New System.Text.StringBuilder
        Dim total As Integer = 8

        Try
            If CheckPassword() Then

                ReceiveData = comms.SendCommand("ATE0V1%I1=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)

                ' Query ARC Main Number
                If QuerySetting("AT%P0?", "PSTN ARC Main Number", errMsg) IsNot Nothing Then MyDeviceInfo.TelephoneAlarmsMain = ReceiveData

                BackgroundWorker.ReportProgress(100 / total)

                ' Query ARC Backup Number
                If QuerySetting("AT%P1?", "PSTN ARC Backup Number", errMsg) IsNot Nothing Then MyDeviceInfo.TelephoneAlarmsBackup = ReceiveData

                BackgroundWorker.ReportProgress(100 / total * 2)

                ' Query Audio
                If QuerySetting("AT%P2?", "PSTN Audio", errMsg) IsNot Nothing Then MyDeviceInfo.TelephoneAudio = CInt(ReceiveData)

                BackgroundWorker.ReportProgress(100 / total * 3)

                ' Query Tone Detect
                If QuerySetting("AT%P3?", "PSTN Tone Detect", errMsg) IsNot Nothing Then MyDeviceInfo.TelephoneToneDetect = CInt(ReceiveData)

                BackgroundWorker.ReportProgress(100 / total * 4)

                If Features.HasPSTNTestAlarm Then

                    ' Query Test Alarm Period
                    If QuerySetting("AT%P4?", "PSTN Test Alarm Period", errMsg) IsNot Nothing Then MyDeviceInfo.TelephoneTestAlarmPeriod = CInt(ReceiveData)

                End If

                BackgroundWorker.ReportProgress(100 / total * 5)

                ' Query Polling Main Number
                If QuerySetting("AT%P5?", "PSTN Polling Main Number", errMsg) IsNot Nothing Then MyDeviceInfo.TelephonePollingMain = ReceiveData

                BackgroundWorker.ReportProgress(100 / total * 6)

                ' Query Polling Backup Number
                If QuerySetting("AT%P6?", "PSTN Polling Backup Number", errMsg) IsNot Nothing Then MyDeviceInfo.TelephonePollingBackup = ReceiveData

                BackgroundWorker.ReportProgress(100 / total * 7)

                ' Query Poll Period
                If QuerySetting("AT%P7?", "PSTN Polling Period", errMsg) IsNot Nothing Then MyDeviceInfo.TelephonePollPeriod = CInt(ReceiveData)

                BackgroundWorker.ReportProgress(100)

                If ReportUnrecovered(errMsg) Then tabpstnState = True

            Else
                TabControl.Invoke(New DelegatePasswordFail(AddressOf PasswordFail))
            End If

        Catch ex As Exception
            log.ErrorLogging(ex, "")
            BackgroundWorker.ReportProgress(100)
        End Try
    End Sub

    ''' <summary>
    ''' Fills the tab from MyDeviceInfo. The audio and tone-detect lists are built on first use;
    ''' tone detect is coded the other way round from audio.
    ''' </summary>
    Private Sub DisplayPSTNInformation()
        Try
            If ComboBoxPSTNAudio.Items.Count = 0 Then
                Dim audio As New Dictionary(Of Integer, String)
                audio.Add(0, "Low")
                audio.Add(1, "High")
                ComboBoxPSTNAudio.DataSource = New BindingSource(audio, Nothing)
            End If
            If ComboBoxPSTNToneDetect.Items.Count = 0 Then
                Dim toneDetect As New Dictionary(Of Integer, String)
                toneDetect.Add(1, "Low")
                toneDetect.Add(0, "High")
                ComboBoxPSTNToneDetect.DataSource = New BindingSource(toneDetect, Nothing)
            End If

            TextBoxPSTNARCNumberMain.Text = MyDeviceInfo.TelephoneAlarmsMain
            TextBoxPSTNARCNumberBackup.Text = MyDeviceInfo.TelephoneAlarmsBackup
            ComboBoxPSTNAudio.SelectedValue = MyDeviceInfo.TelephoneAudio
            ComboBoxPSTNToneDetect.SelectedValue = MyDeviceInfo.TelephoneToneDetect

            LabelPSTNTestAlarm.Enabled = Features.HasPSTNTestAlarm
            TextBoxPSTNTestAlarm.Enabled = Features.HasPSTNTestAlarm
            TextBoxPSTNTestAlarm.Text = MyDeviceInfo.TelephoneTestAlarmPeriod

            TextBoxPSTNPollNumberMain.Text = MyDeviceInfo.TelephonePollingMain
            TextBoxPSTNPollNumberBackup.Text = MyDeviceInfo.TelephonePollingBackup
            TextBoxPSTNPollPeriod.Text = MyDeviceInfo.TelephonePollPeriod
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the tab into DesiredDeviceInfo. Returns False at the first number that fails
    ''' ValidatePhoneNumber or period that is not a number.
    ''' </summary>
    Private Function ValidatePSTNData() As Boolean
        Try
            With DesiredDeviceInfo
                If validation.ValidatePhoneNumber(RTrim(TextBoxPSTNARCNumberMain.Text)) Then
                    .TelephoneAlarmsMain = RTrim(TextBoxPSTNARCNumberMain.Text)
                Else
                    Return False
                End If
                If validation.ValidatePhoneNumber(RTrim(TextBoxPSTNARCNumberBackup.Text)) Then
                    .TelephoneAlarmsBackup = RTrim(TextBoxPSTNARCNumberBackup.Text)
                Else
                    Return False
                End If

                .TelephoneAudio = ComboBoxPSTNAudio.SelectedValue
                .TelephoneToneDetect = ComboBoxPSTNToneDetect.SelectedValue

                If Features.HasPSTNTestAlarm Then
                    ' Non-numeric text throws here, and the Catch returns False.
                    .TelephoneTestAlarmPeriod = CInt(TextBoxPSTNTestAlarm.Text)
                End If

                If validation.ValidatePhoneNumber(RTrim(TextBoxPSTNPollNumberMain.Text)) Then
                    .TelephonePollingMain = RTrim(TextBoxPSTNPollNumberMain.Text)
                Else
                    Return False
                End If
                If validation.ValidatePhoneNumber(RTrim(TextBoxPSTNPollNumberBackup.Text)) Then
                    .TelephonePollingBackup = RTrim(TextBoxPSTNPollNumberBackup.Text)
                Else
                    Return False
                End If

                .TelephonePollPeriod = CInt(TextBoxPSTNPollPeriod.Text)
            End With
            Return True
        Catch ex As Exception
            log.ErrorLogging(ex, "")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends the telephone-line settings in DesiredDeviceInfo to the unit, one command each. A
    ''' reply without OK only leaves the bar short; the remaining commands are still sent.
    ''' </summary>
    Private Sub UpdatePSTNData()
        Try
            If CheckPassword() = True Then

                Dim steps As Integer = 8
                ProgressBarPSTN.Maximum = 100
                ProgressBarPSTN.Value = 0
                ProgressBarPSTN.Visible = True

                With comms
                    ReceiveData = .SendCommand("ATE0V1%I1=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)

                    ReceiveData = .SendCommand("AT%P0=""" & DesiredDeviceInfo.TelephoneAlarmsMain & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPSTN.Increment(100 / steps)
                    End If

                    ReceiveData = .SendCommand("AT%P1=""" & DesiredDeviceInfo.TelephoneAlarmsBackup & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPSTN.Increment(100 / steps)
                    End If

                    ReceiveData = .SendCommand("AT%P2=" & DesiredDeviceInfo.TelephoneAudio & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPSTN.Increment(100 / steps)
                    End If

                    ReceiveData = .SendCommand("AT%P3=" & DesiredDeviceInfo.TelephoneToneDetect & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPSTN.Increment(100 / steps)
                    End If

                    If Features.HasPSTNTestAlarm Then
                        ReceiveData = .SendCommand("AT%P4=" & DesiredDeviceInfo.TelephoneTestAlarmPeriod & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            ProgressBarPSTN.Increment(100 / steps)
                        End If
                    End If

                    ReceiveData = .SendCommand("AT%P5=""" & DesiredDeviceInfo.TelephonePollingMain & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPSTN.Increment(100 / steps)
                    End If

                    ReceiveData = .SendCommand("AT%P6=""" & DesiredDeviceInfo.TelephonePollingBackup & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPSTN.Increment(100 / steps)
                    End If

                    ReceiveData = .SendCommand("AT%P7=" & DesiredDeviceInfo.TelephonePollPeriod & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPSTN.Increment(100 / steps)
                    End If
                End With

                ProgressBarPSTN.Visible = False
            End If
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ' Edits raised while DisplayPSTNInformation is on the call stack are the form being filled,
    ' not the user, so they leave the tab marked current. The combos are watched through
    ' TextChanged and also SelectedIndexChanged: under Mono a drop-down list raises no TextChanged
    ' when its selection changes.
    Private Sub PSTNFormChanged(sender As Object, e As EventArgs) Handles ComboBoxPSTNAudio.SelectedIndexChanged, ComboBoxPSTNToneDetect.SelectedIndexChanged, ComboBoxPSTNAudio.TextChanged, ComboBoxPSTNToneDetect.TextChanged, TextBoxPSTNPollNumberMain.TextChanged, TextBoxPSTNPollNumberBackup.TextChanged, TextBoxPSTNTestAlarm.TextChanged
        If Not Environment.StackTrace.Contains("IRISToolbox.FrmConfiguration.DisplayPSTNInformation") Then
            tabpstnState = False
        End If
    End Sub

    Private Sub ButtonRefreshPSTN_Click(sender As Object, e As EventArgs) Handles ButtonRefreshPSTN.Click
        RefreshPage()
    End Sub

#End Region

End Class
