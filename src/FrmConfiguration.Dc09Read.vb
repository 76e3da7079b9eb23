Partial Public Class FrmConfiguration
    Inherits Form

#Region "DC-09 Transmission Methods"

    ''' <summary>
    ''' Runs on the BackgroundWorker thread. Reads into MyDeviceInfo every setting that
    ''' UpdateDc09TxData writes, in the same order, and the network paths that
    ''' DisplayDc09TxInformation gates on. The names of failed settings are collected and shown
    ''' together; tabdc09txState is set only when none failed.
    ''' </summary>
    Private Sub RefreshDc09TxData()

        Dim errMsg As New System.Text.StringBuilder
        ' 30 settings plus the paths.
        Dim total As Integer = 31
        Dim done As Integer = 0
        Dim cc As ClsComms

        Try
            cc = comms

            ' Sends one query. A reply with OK is cleaned and handed to store; a reply without OK
            ' adds the setting's name to errMsg and leaves the stored value as it was.
            Dim Query = Sub(register As String, name As String, store As Action(Of String))
                            If QuerySetting("AT" & register & "?", name, errMsg) IsNot Nothing Then store(ReceiveData)
                            done += 1
                            BackgroundWorker.ReportProgress(100 / total * done)
                        End Sub

            ' The unit answers addresses in the 12-digit form; they are stored dotted, as the form
            ' shows them. An address that fails validation leaves the stored value as it was.
            Dim Address = Sub(register As String, name As String, store As Action(Of String))
                              Query(register, name, Sub(ip)
                                                        validation.ConverttoDottedIP(ip)
                                                        If validation.ValidateIPConverttoDotted(Trim(ip)) Then store(ip)
                                                    End Sub)
                          End Sub

            ' Verify access level
            If CheckPassword() Then

                ' Disable GSM and Status Updates
                ReceiveData = cc.SendCommand("ATE0V1%I1=0" & vbCrLf,
                                             MyConnectionInfo.ConnectionType, True, 200)

                If Features.SupportsDc09Transmitter Then
                    With MyDeviceInfo

                        Address("%i138", "Main IP Receiver Address", Sub(v) .Dc09TxMainIPReceiverAddress = v)
                        Query("%I142", "Main IP Receiver Port", Sub(v) .Dc09TxMainIPReceiverTcpPort = CInt(v))
                        Address("%i139", "Main Cellular Receiver Address", Sub(v) .Dc09TxMainCellularReceiverAddress = v)
                        Query("%I143", "Main Cellular Receiver Port", Sub(v) .Dc09TxMainCellularReceiverTcpPort = CInt(v))
                        Address("%i140", "Backup IP Receiver Address", Sub(v) .Dc09TxBackupIPReceiverAddress = v)
                        Query("%I144", "Backup IP Receiver Port", Sub(v) .Dc09TxBackupIPReceiverTcpPort = CInt(v))
                        Query("%I161", "Backup IP Receiver Enabled", Sub(v) .Dc09TxBackupIPReceiverEnabled = CBool(v))
                        Address("%i141", "Backup Cellular Receiver Address", Sub(v) .Dc09TxBackupCellularReceiverAddress = v)
                        Query("%I145", "Backup Cellular Receiver Port", Sub(v) .Dc09TxBackupCellularReceiverTcpPort = CInt(v))
                        Query("%I162", "Backup Cellular Receiver Enabled", Sub(v) .Dc09TxBackupCellularReceiverEnabled = CBool(v))
                        Query("%I148", "Primary Polling Period", Sub(v) .Dc09TxPrimaryPollingPeriod = CInt(v))
                        Query("%I149", "Background Polling Period", Sub(v) .Dc09TxBackgroundPollingPeriod = CInt(v))
                        Query("%I163", "Primary Reporting Delay", Sub(v) .Dc09TxPrimaryReportingDelay = CInt(v))
                        Query("%I164", "Background Reporting Delay", Sub(v) .Dc09TxBackgroundReportingDelay = CInt(v))
                        Query("%I146", "Encryption", Sub(v) .Dc09TxEncryption = CInt(v))
                        Query("%I147", "Encryption Key", Sub(v) .Dc09TxEncryptionKey = v)
                        Query("%I150", "Account Prefix", Sub(v) .Dc09TxAccountPrefix = v)
                        Query("%I151", "Receiver Number", Sub(v) .Dc09TxReceiverNumber = v)

                        ' Channel 61 is main IP, 62 main cellular, 63 backup IP and 64 backup
                        ' cellular: ^A the alarm message, ^B the restore message, ^E the enable flag.
                        Query("^A61", "IP Main Channel Alarm Message", Sub(v) .Dc09TxIPMainChannelAlarmMessage = v)
                        Query("^B61", "IP Main Channel Restore Message", Sub(v) .Dc09TxIPMainChannelRestoreMessage = v)
                        Query("^E61", "IP Main Channel State Message Enabled", Sub(v) .Dc09TxIPMainChannelStateMessageEnabled = CBool(v))
                        Query("^A62", "Cellular Main Channel Alarm Message", Sub(v) .Dc09TxCellularMainChannelAlarmMessage = v)
                        Query("^B62", "Cellular Main Channel Restore Message", Sub(v) .Dc09TxCellularMainChannelRestoreMessage = v)
                        Query("^E62", "Cellular Main Channel State Message Enabled", Sub(v) .Dc09TxCellularMainChannelStateMessageEnabled = CBool(v))
                        Query("^A63", "IP Backup Channel Alarm Message", Sub(v) .Dc09TxIPBackupChannelAlarmMessage = v)
                        Query("^B63", "IP Backup Channel Restore Message", Sub(v) .Dc09TxIPBackupChannelRestoreMessage = v)
                        Query("^E63", "IP Backup Channel State Message Enabled", Sub(v) .Dc09TxIPBackupChannelStateMessageEnabled = CBool(v))
                        Query("^A64", "Cellular Backup Channel Alarm Message", Sub(v) .Dc09TxCellularBackupChannelAlarmMessage = v)
                        Query("^B64", "Cellular Backup Channel Restore Message", Sub(v) .Dc09TxCellularBackupChannelRestoreMessage = v)
                        Query("^E64", "Cellular Backup Channel State Message Enabled", Sub(v) .Dc09TxCellularBackupChannelStateMessageEnabled = CBool(v))

                        ' %I25 is the sum of the enabled paths' weights (Ethernet 1, PSTN 4, GPRS
                        ' 10, WiFi 16), as ValidateConnectionData builds it: only Ethernet's weight
                        ' is odd, and without WiFi the sum stays under 16.
                        Query("%I25", "Alarm Network Paths", Sub(v)
                                                                 .EnableEth = CInt(v) Mod 2 = 1
                                                                 .EnableGPRS = CInt(v) Mod 16 >= 10
                                                             End Sub)

                    End With
                End If

                BackgroundWorker.ReportProgress(100)

                If ReportUnrecovered(errMsg) Then tabdc09txState = True

            Else
                TabControl.Invoke(New DelegatePasswordFail(AddressOf PasswordFail))
            End If

            cc = Nothing

        Catch ex As Exception
            ' A reply that fails CBool or CInt ends the refresh here.
            log.ErrorLogging(ex, "")
            BackgroundWorker.ReportProgress(100)
        End Try
    End Sub

    ''' <summary>
    ''' Copies the address and port of the IP receiver in the clicked button's row (main or
    ''' backup) into that row's cellular receiver boxes.
    ''' </summary>
    Private Sub ButtonCellularCopyIp_Click(sender As Object, e As EventArgs) Handles ButtonCellularMainCopyIp.Click, ButtonCellularBackupCopyIp.Click
        Try
            If sender Is ButtonCellularMainCopyIp Then
                TextBoxDc09TxCellularMainAddress.Text = TextBoxDc09TxIpMainAddress.Text
                TextBoxDc09TxCellularMainTcpPort.Text = TextBoxDc09TxIpMainTcpPort.Text
            Else
                TextBoxDc09TxCellularBackupAddress.Text = TextBoxDc09TxIpBackupAddress.Text
                TextBoxDc09TxCellularBackupTcpPort.Text = TextBoxDc09TxIpBackupTcpPort.Text
            End If
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the key box with a random hex key of the length ValidateDc09TxData requires for the
    ''' chosen encryption (1: 128, 2: 192, 3: 256 bits, that is (n + 1) * 8 bytes), or empties it
    ''' for none.
    ''' </summary>
    Private Sub ButtonDc09TxCreateKey_Click(sender As Object, e As EventArgs) Handles ButtonDc09TxCreateKey.Click
        Try
            Dim encryption As Integer = ComboBoxDc09TxEncryption.SelectedValue
            If encryption >= 1 And encryption <= 3 Then
                Dim key((encryption + 1) * 8 - 1) As Byte
                Using rng As New System.Security.Cryptography.RNGCryptoServiceProvider
                    rng.GetBytes(key)
                End Using
                TextBoxDc09TxEncryptionKey.Text = BitConverter.ToString(key).Replace("-", "")
            Else
                TextBoxDc09TxEncryptionKey.Text = ""
            End If
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    Private Sub ButtonRefreshDc09TxInterface_Click(sender As Object, e As EventArgs) Handles ButtonRefreshDc09TxInterface.Click
        RefreshPage()
    End Sub

#End Region

End Class
