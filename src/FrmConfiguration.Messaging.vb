Partial Public Class FrmConfiguration
    Inherits Form

#Region "Messaging"

    ''' <summary>
    ''' Runs on the BackgroundWorker thread. Reads the SMS messaging settings into MyDeviceInfo,
    ''' one query per setting, and lists every failed setting to the operator at the end.
    ''' Registers: %I311 to %I314 line-fail numbers, %I315 line-fail message, %I316 line-restore
    ''' message, %I321 to %I324 alarm-call numbers, %I325 alarm-call message.
    ''' </summary>
    Private Sub RefreshMessagingData()

        Dim errMsg As New System.Text.StringBuilder
        Dim cc As ClsComms

        Try
            cc = comms

            ' Verify access level
            If CheckPassword() Then

                ' Disable GSM and Status Updates
                ReceiveData = cc.SendCommand("ATE0V1%I1=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)

                For i As Integer = 0 To 3

                    ' Query Line Fail Number
                    If QuerySetting("AT%I31" & CStr(i + 1) & "?", "Line Fail Number " & CStr(i + 1), errMsg) IsNot Nothing Then MyDeviceInfo.MessagingLineFailNumber(i) = ReceiveData

                    ' Query Alarm Call Number
                    If QuerySetting("AT%I32" & CStr(i + 1) & "?", "Alarm Call Number " & CStr(i + 1), errMsg) IsNot Nothing Then MyDeviceInfo.MessagingAlarmCallNumber(i) = ReceiveData

                    BackgroundWorker.ReportProgress(100 / 7 * (i + 1))
                Next

                ' Query Line Fail Message
                If QuerySetting("AT%I315?", "Line Fail Message", errMsg) IsNot Nothing Then MyDeviceInfo.MessagingLineFail = ReceiveData

                BackgroundWorker.ReportProgress(100 / 7 * 5)

                ' Query Line Restore Message
                If QuerySetting("AT%I316?", "Line Restore Message", errMsg) IsNot Nothing Then MyDeviceInfo.MessagingLineRestore = ReceiveData

                BackgroundWorker.ReportProgress(100 / 7 * 6)

                ' Query Alarm Call Message
                If QuerySetting("AT%I325?", "Alarm Call Message", errMsg) IsNot Nothing Then MyDeviceInfo.MessagingAlarmCall = ReceiveData

                BackgroundWorker.ReportProgress(100)

                If ReportUnrecovered(errMsg) Then tabSMSState = True

            Else
                TabControl.Invoke(New DelegatePasswordFail(AddressOf PasswordFail))
            End If

            cc = Nothing

        Catch ex As Exception
            log.ErrorLogging(ex, "")
            BackgroundWorker.ReportProgress(100)
        End Try
    End Sub

    Private Sub DisplayMessagingInformation()
        Try
            TextBoxLineFailNumber1.Text = MyDeviceInfo.MessagingLineFailNumber(0)
            TextBoxLineFailNumber2.Text = MyDeviceInfo.MessagingLineFailNumber(1)
            TextBoxLineFailNumber3.Text = MyDeviceInfo.MessagingLineFailNumber(2)
            TextBoxLineFailNumber4.Text = MyDeviceInfo.MessagingLineFailNumber(3)
            TextBoxLineFailMessage.Text = MyDeviceInfo.MessagingLineFail
            TextBoxLineRestoreMessage.Text = MyDeviceInfo.MessagingLineRestore
            TextBoxAlarmCallNumber1.Text = MyDeviceInfo.MessagingAlarmCallNumber(0)
            TextBoxAlarmCallNumber2.Text = MyDeviceInfo.MessagingAlarmCallNumber(1)
            TextBoxAlarmCallNumber3.Text = MyDeviceInfo.MessagingAlarmCallNumber(2)
            TextBoxAlarmCallNumber4.Text = MyDeviceInfo.MessagingAlarmCallNumber(3)
            TextBoxAlarmCallMessage.Text = MyDeviceInfo.MessagingAlarmCall
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the form into DesiredDeviceInfo and returns False at the first invalid field: a
    ''' number that fails ValidatePhoneNumber, or a message holding a double quote, which would
    ''' end the quoted text sent to the unit.
    ''' </summary>
    Private Function ValidateMessagingData() As Boolean
        Dim lineFailNumbers() As TextBox = {TextBoxLineFailNumber1, TextBoxLineFailNumber2, TextBoxLineFailNumber3, TextBoxLineFailNumber4}
        Dim alarmCallNumbers() As TextBox = {TextBoxAlarmCallNumber1, TextBoxAlarmCallNumber2, TextBoxAlarmCallNumber3, TextBoxAlarmCallNumber4}
        Try
            With DesiredDeviceInfo
                For i As Integer = 0 To 3
                    If validation.ValidatePhoneNumber(RTrim(lineFailNumbers(i).Text)) Then
                        .MessagingLineFailNumber(i) = RTrim(lineFailNumbers(i).Text)
                    Else
                        Return False
                    End If
                    If validation.ValidatePhoneNumber(RTrim(alarmCallNumbers(i).Text)) Then
                        .MessagingAlarmCallNumber(i) = RTrim(alarmCallNumbers(i).Text)
                    Else
                        Return False
                    End If
                Next

                If TextBoxLineFailMessage.Text.Contains("""") Or TextBoxLineRestoreMessage.Text.Contains("""") Or TextBoxAlarmCallMessage.Text.Contains("""") Then
                    Return False
                End If
                .MessagingLineFail = TextBoxLineFailMessage.Text
                .MessagingLineRestore = TextBoxLineRestoreMessage.Text
                .MessagingAlarmCall = TextBoxAlarmCallMessage.Text
            End With
            Return True
        Catch ex As Exception
            log.ErrorLogging(ex, "")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Sends the messaging settings held in DesiredDeviceInfo, one command per setting, each
    ''' value between double quotes. A command without "OK" only leaves the bar short. Units
    ''' without cellular have no SMS messaging, as ImportLoad and DisplayTab assume, and get nothing.
    ''' </summary>
    Private Sub UpdateMessagingData()
        Try
            If Features.GPRS AndAlso CheckPassword() = True Then

                Me.ProgressBarMessaging.Maximum = 100
                Me.ProgressBarMessaging.Value = 0
                Me.ProgressBarMessaging.Visible = True

                With comms

                    receivedata = .SendCommand("ATE0V1%I1=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)

                    For i As Integer = 0 To 3
                        receivedata = .SendCommand("AT%I31" & CStr(i + 1) & "=""" & DesiredDeviceInfo.MessagingLineFailNumber(i) & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If receivedata.Contains("OK") Then Me.ProgressBarMessaging.Increment(9)
                        receivedata = .SendCommand("AT%I32" & CStr(i + 1) & "=""" & DesiredDeviceInfo.MessagingAlarmCallNumber(i) & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If receivedata.Contains("OK") Then Me.ProgressBarMessaging.Increment(9)
                    Next

                    receivedata = .SendCommand("AT%I315=""" & DesiredDeviceInfo.MessagingLineFail & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If receivedata.Contains("OK") Then Me.ProgressBarMessaging.Increment(9)
                    receivedata = .SendCommand("AT%I316=""" & DesiredDeviceInfo.MessagingLineRestore & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If receivedata.Contains("OK") Then Me.ProgressBarMessaging.Increment(9)
                    receivedata = .SendCommand("AT%I325=""" & DesiredDeviceInfo.MessagingAlarmCall & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If receivedata.Contains("OK") Then Me.ProgressBarMessaging.Increment(9)
                End With

                Me.ProgressBarMessaging.Visible = False
            End If
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    Private Sub ButtonRefreshMessages_Click(sender As Object, e As EventArgs) Handles ButtonRefreshMessages.Click
        RefreshPage()
    End Sub

#End Region

End Class
