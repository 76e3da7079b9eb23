' Writes the panel-interface settings held in DesiredDeviceInfo to the connected device as a
' series of AT commands, sent through the shared comms object once CheckPassword succeeds. Each
' group of commands is sent only when the matching Features flag is set: dial port, serial ports,
' COM port, both RS232 ports, RS485, the second Ethernet port, extra features and the 4xx options.
' Most commands advance ProgressBarPanelInterface when their reply contains OK. A skipped group
' adds a fixed amount instead, so the bar still moves forward. The tab control is disabled and the
' bar shown for the whole run, then restored at the end or in the outer handler.
Partial Public Class FrmConfiguration
    Inherits System.Windows.Forms.Form

#Region "Variables"


    ''' <summary>
    ''' Shown only while UpdatePanelInterfaceData is writing settings, and hidden again when it
    ''' finishes or fails.
    ''' </summary>
    Public WithEvents ProgressBarPanelInterface As System.Windows.Forms.ProgressBar
#End Region

#Region "Devices Configuration"

    'Update Panel Interface Settings
    Private Sub UpdatePanelInterfaceData()
        ' Any exception not caught by an inner group handler lands in the outer Catch, which logs
        ' it and re-enables the form.
        Try
            ' Local reference to the shared comms object used for every command below; clearing it
            ' at the end leaves the shared field untouched.
            Dim cmObj As ClsComms
            cmObj = comms

            ' Nothing is sent to the device unless the password check passes.
            If CheckPassword() = True Then
                ' The tab control stays disabled while commands are in flight, so the user cannot
                ' change settings in the middle of a write.
                TabControl.Enabled = False
                ' The bar is reset to 0 of 100 on each call, so progress from an earlier write
                ' does not carry over.
                ProgressBarPanelInterface.Maximum = 100
                ProgressBarPanelInterface.Value = 0

                ProgressBarPanelInterface.Visible = True

                ' Progress is budgeted as 14 equal steps of 100.0 / 14, about 7.14. Increment
                ' takes an Integer, so VB's implicit conversion rounds that to 7, and 14 full
                ' steps reach 98. Larger credits are rounded the same way, and the ProgressBar
                ' clamps any value above Maximum to 100.
                Dim Steps As Integer = 14

                ' Parity register pair for the COM port. As Short locals they start at 0, which is
                ' the value sent if the parity setting matches none of the Select Case branches.
                ' mS37/mS48 do the same job for RS232 port 1, and p2S37/p2S48 for port 2.
                Dim s37 As Short
                Dim s48 As Short

                Dim mS37 As Short
                Dim mS48 As Short

                Dim p2S37 As Short
                Dim p2S48 As Short

                ' Sent on every run with no reply check and no progress credit. E0 and V1 are the
                ' standard Hayes codes for echo off and verbal result codes, which the later
                ' checks for the text OK rely on.
                ReceiveData = cmObj.SendCommand("ATE0V1%I1=0" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)

                If Features.HasDialPort = True Then
                    ' Convert.ToInt32 turns the setting into a number before it is appended; if
                    ' the setting is a Boolean, True goes out as 1 and False as 0.
                    ReceiveData = cmObj.SendCommand("AT%T5=" & Convert.ToInt32(DesiredDeviceInfo.DialTamperMonitor) & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    ' A reply without OK only leaves the bar where it is. The command sequence
                    ' carries on, and the failure is not reported.
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPanelInterface.Increment(100.0 / Steps)
                    End If

                    ReceiveData = cmObj.SendCommand("AT%D3=" & Convert.ToInt32(DesiredDeviceInfo.DialReportPollFail) & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPanelInterface.Increment(100.0 / Steps)
                    End If

                    ReceiveData = cmObj.SendCommand("AT%I32=" & Convert.ToInt32(DesiredDeviceInfo.DialEnableRingtone) & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPanelInterface.Increment(100.0 / Steps)
                    End If

                    ReceiveData = cmObj.SendCommand("AT%D0=" & DesiredDeviceInfo.DialRingCadence & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPanelInterface.Increment(100.0 / Steps)
                    End If

                    ReceiveData = cmObj.SendCommand("AT%D2=" & DesiredDeviceInfo.DialPortRouting & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPanelInterface.Increment(100.0 / Steps)
                    End If

                    ' The dial-tone command is sent only to TouchNG devices that also have a dial
                    ' port.
                    If Features.IsTouchNG = True Then
                        ReceiveData = cmObj.SendCommand("AT%D61=" & DesiredDeviceInfo.DialPortDialTone & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            ProgressBarPanelInterface.Increment(100.0 / Steps)
                        End If
                    End If

                Else
                    ' A device without a dial port gets five steps' worth at once: 500 / 14 =
                    ' 35.71, which rounds to 36.
                    ProgressBarPanelInterface.Increment(500.0 / Steps)
                End If

                ' The tamper and poll-fail reporting commands go out if any one of the COM, RS232
                ' port 1 or RS232 port 2 ports exists.
                If Features.HasComPort = True OrElse Features.HasRS232Port1 = True OrElse Features.HasRS232Port2 = True Then
                    ReceiveData = cmObj.SendCommand("AT%T6=" & Convert.ToInt32(DesiredDeviceInfo.SerialTamperMonitor) & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPanelInterface.Increment(100.0 / Steps)
                    End If

                    ReceiveData = cmObj.SendCommand("AT%A12=" & Convert.ToInt32(DesiredDeviceInfo.SerialReportPollFail) & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPanelInterface.Increment(100.0 / Steps)
                    End If
                Else
                    ' Credits the two skipped serial-reporting steps: 200 / 14 = 14.29, which
                    ' rounds to 14.
                    ProgressBarPanelInterface.Increment(200.0 / Steps)
                End If

                'COM Port Settings
                If Features.HasComPort = True Then
                    If Features.HasRS232Port1 Then
                        ' With RS232 port 1 present, the COM emulation mode goes to A13, because
                        ' A9 is written by the port 1 block below. Without port 1, A9 holds the
                        ' COM emulation mode.
                        ReceiveData = cmObj.SendCommand("AT%A13=" & DesiredDeviceInfo.ComPortEmulationMode & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    Else
                        ReceiveData = cmObj.SendCommand("AT%A9=" & DesiredDeviceInfo.ComPortEmulationMode & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    End If
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPanelInterface.Increment(100.0 / Steps)
                    End If


                    ReceiveData = cmObj.SendCommand("AT#4S37=" & DesiredDeviceInfo.ComPortBaud & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPanelInterface.Increment(100.0 / Steps)
                    End If


                    ' Maps the parity choice to a register pair: 0 gives (0,0), 1 gives (2,1), 2
                    ' gives (2,0) and 3 gives (3,0). For example, choice 1 sends 2 to S47 and then
                    ' 1 to S48.
                    Select Case DesiredDeviceInfo.ComPortParity
                        Case 0
                            s37 = &H0
                            s48 = &H0
                        Case 1
                            s37 = &H2
                            s48 = &H1
                        Case 2
                            s37 = &H2
                            s48 = &H0
                        Case 3
                            s37 = &H3
                            s48 = &H0
                    End Select

                    ' The value in s37 is written to register S47; the name does not follow the
                    ' register number.
                    ReceiveData = cmObj.SendCommand("AT#4S47=" & s37 & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPanelInterface.Increment(100.0 / Steps)
                    End If

                    ReceiveData = cmObj.SendCommand("AT#4S48=" & s48 & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPanelInterface.Increment(100.0 / Steps)
                    End If
                Else
                    ' A missing COM port is credited a single step, however many commands that
                    ' block would have sent.
                    ProgressBarPanelInterface.Increment(100.0 / Steps)
                End If

                'RS232 Port 1 Port Settings
                If Features.HasRS232Port1 Then
                    ' Port 1's emulation mode always uses A9, which is why the COM block above
                    ' moves to A13 when this port exists.
                    ReceiveData = cmObj.SendCommand("AT%A9=" & DesiredDeviceInfo.RS232Port1EmulationMode & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPanelInterface.Increment(100.0 / Steps)
                    End If

                    ' The ESPA/SIA mode is written only on TouchNG devices, and only when port 1
                    ' exists.
                    If Features.IsTouchNG Then
                        ReceiveData = cmObj.SendCommand("AT%I92=" & Convert.ToInt32(DesiredDeviceInfo.EspaSiaMode) & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            ProgressBarPanelInterface.Increment(100.0 / Steps)
                        End If
                    End If

                    ' Depends on a separate feature flag, so a device with port 1 may skip this
                    ' command.
                    If Features.SupportsEspaTEFMode = True Then
                        ReceiveData = cmObj.SendCommand("AT%I128=" & Convert.ToInt32(DesiredDeviceInfo.EspaTefMode) & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            ProgressBarPanelInterface.Increment(100.0 / Steps)
                        End If
                    End If

                    ReceiveData = cmObj.SendCommand("AT#1S37=" & DesiredDeviceInfo.RS232Port1Baud & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPanelInterface.Increment(100.0 / Steps)
                    End If

                    ' Same parity mapping as the COM port; for example, choice 3 sends 3 to #1S47
                    ' and 0 to #1S48.
                    Select Case DesiredDeviceInfo.RS232Port1Parity
                        Case 0
                            mS37 = &H0
                            mS48 = &H0
                        Case 1
                            mS37 = &H2
                            mS48 = &H1
                        Case 2
                            mS37 = &H2
                            mS48 = &H0
                        Case 3
                            mS37 = &H3
                            mS48 = &H0
                    End Select

                    ReceiveData = cmObj.SendCommand("AT#1S47=" & mS37 & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPanelInterface.Increment(100.0 / Steps)
                    End If

                    ReceiveData = cmObj.SendCommand("AT#1S48=" & mS48 & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPanelInterface.Increment(100.0 / Steps)
                    End If
                Else
                    ' A missing RS232 port 1 is credited a single step.
                    ProgressBarPanelInterface.Increment(100.0 / Steps)
                End If


                'RS232 Port 2 Port Settings
                If Features.HasRS232Port2 Then
                    ReceiveData = cmObj.SendCommand("AT%A14=" & DesiredDeviceInfo.RS232Port2EmulationMode & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPanelInterface.Increment(100.0 / Steps)
                    End If

                    ReceiveData = cmObj.SendCommand("AT#3S37=" & DesiredDeviceInfo.RS232Port2Baud & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPanelInterface.Increment(100.0 / Steps)
                    End If

                    ' Same parity mapping again, sent to the #3 registers of port 2.
                    Select Case DesiredDeviceInfo.RS232Port2Parity
                        Case 0
                            p2S37 = &H0
                            p2S48 = &H0
                        Case 1
                            p2S37 = &H2
                            p2S48 = &H1
                        Case 2
                            p2S37 = &H2
                            p2S48 = &H0
                        Case 3
                            p2S37 = &H3
                            p2S48 = &H0
                    End Select

                    ReceiveData = cmObj.SendCommand("AT#3S47=" & p2S37 & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPanelInterface.Increment(100.0 / Steps)
                    End If
                    ReceiveData = cmObj.SendCommand("AT#3S48=" & p2S48 & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPanelInterface.Increment(100.0 / Steps)
                    End If
                Else
                    ' A missing RS232 port 2 is credited a single step.
                    ProgressBarPanelInterface.Increment(100.0 / Steps)
                End If

                'RS485 Port COnfiguration
                If Features.HasRS485Port Then
                    ReceiveData = cmObj.SendCommand("AT%A10=" & DesiredDeviceInfo.RS485PortMode & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPanelInterface.Increment(100.0 / Steps)
                    End If

                    ' The system ID is sent between single quotes, unlike the plain numeric values
                    ' elsewhere.
                    ReceiveData = cmObj.SendCommand("AT%I43='" & DesiredDeviceInfo.RS485SystemID & "'" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPanelInterface.Increment(100.0 / Steps)
                    End If

                    ReceiveData = cmObj.SendCommand("AT%I46=" & DesiredDeviceInfo.RS485EmulationMode & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        ProgressBarPanelInterface.Increment(100.0 / Steps)
                    End If
                Else
                    ' Credits the three skipped RS485 steps: 300 / 14 = 21.43, which rounds to 21.
                    ProgressBarPanelInterface.Increment(300.0 / Steps)
                End If

                If Features.HasEthernet2 Then
                    ' The port-setup group and the DC-09 group below each have their own Try, so
                    ' an exception in the first still lets the second run. Either group's error is
                    ' discarded without logging.
                    Try
                        ReceiveData = cmObj.SendCommand("AT%A15=" & DesiredDeviceInfo.Ethernet2EmulationMode & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                        ' These commands add a fixed 6 rather than a 14th of the bar. The check
                        ' uses InStr instead of Contains, and InStr returns 0 rather than throwing
                        ' when the reply is Nothing.
                        If InStr(ReceiveData, "OK") > 0 Then
                            ProgressBarPanelInterface.Increment(6)
                        End If

                        ReceiveData = cmObj.SendCommand("AT%I76=" & DesiredDeviceInfo.Ethernet2RemoteAccess & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                        If InStr(ReceiveData, "OK") > 0 Then
                            ProgressBarPanelInterface.Increment(6)
                        End If

                        ReceiveData = cmObj.SendCommand("AT%I80=" & DesiredDeviceInfo.Eth2IPMode & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                        If InStr(ReceiveData, "OK") > 0 Then
                            ProgressBarPanelInterface.Increment(6)
                        End If
                    Catch ex As Exception

                    End Try


                    Try
                        ReceiveData = cmObj.SendCommand("AT%I129=" & DesiredDeviceInfo.Ethernet2Dc09Encryption & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                        If InStr(ReceiveData, "OK") > 0 Then
                            ProgressBarPanelInterface.Increment(6)
                        End If

                        ' The doubled quotes in the literal put the encryption key between double
                        ' quotes in the command.
                        ReceiveData = cmObj.SendCommand("AT%I130=""" & DesiredDeviceInfo.Ethernet2Dc09EncryptionKey & """" & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                        If InStr(ReceiveData, "OK") > 0 Then
                            ProgressBarPanelInterface.Increment(6)
                        End If

                        ReceiveData = cmObj.SendCommand("AT%I131=" & DesiredDeviceInfo.Ethernet2Dc09PollingPeriod & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                        If InStr(ReceiveData, "OK") > 0 Then
                            ProgressBarPanelInterface.Increment(6)
                        End If

                        ReceiveData = cmObj.SendCommand("AT%I132=" & DesiredDeviceInfo.Ethernet2Dc09IpPort & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                        If InStr(ReceiveData, "OK") > 0 Then
                            ProgressBarPanelInterface.Increment(6)
                        End If
                    Catch ex As Exception

                    End Try


                End If

                'Extra Features Tab
                ProgressBarPanelInterface.Increment(100.0 / Steps)

                ' Inside this group, the tamper input command goes out only on TouchNG devices. An
                ' exception in either command is swallowed, so the 4xx commands still run.
                If Features.HasExtraFeatures = True Then
                    Try
                        ReceiveData = cmObj.SendCommand("AT%T8=" & DesiredDeviceInfo.ExtraFeatures & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            ProgressBarPanelInterface.Increment(100.0 / Steps)
                        End If
                        If Features.IsTouchNG = True Then
                            ReceiveData = cmObj.SendCommand("AT%I78=" & Convert.ToInt32(DesiredDeviceInfo.TamperInput) & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                            If ReceiveData.Contains("OK") Then
                                ProgressBarPanelInterface.Increment(100.0 / Steps)
                            End If
                        End If
                    Catch ex As Exception

                    End Try

                End If


                'Update EsmiSiaMode
                If Features.Is4xx Then
                    ' The ESMI and EBL-talk commands each depend on their own feature flag. Any
                    ' exception here is discarded without being logged.
                    Try
                        If Features.HasEsmi = True Then
                            ReceiveData = cmObj.SendCommand("AT%I109=" & Convert.ToInt32(DesiredDeviceInfo.EsmiSiaMode) & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                            If ReceiveData.Contains("OK") = True Then
                                ProgressBarPanelInterface.Increment(100.0 / Steps)
                            End If
                        End If

                        If Features.HasEblTalk = True Then
                            ReceiveData = cmObj.SendCommand("AT%I111=" & Convert.ToInt32(DesiredDeviceInfo.EBLTalkSwapMode) & vbCr & vbLf, MyConnectionInfo.ConnectionType, True, 200)
                            If ReceiveData.Contains("OK") = True Then
                                ProgressBarPanelInterface.Increment(100.0 / Steps)
                            End If
                        End If
                    Catch ex As Exception

                    End Try

                End If


                ' Execution continues after Close, so the bar and tab control below are still
                ' reset on the closing form.
                If ActionRequiresDisconnect Then
                    Me.Close()
                End If

                ' Only Maximum is set here and Value is left as it is, so the next run depends on
                ' its own reset to 0.
                ProgressBarPanelInterface.Maximum = 100
                ProgressBarPanelInterface.Visible = False
                TabControl.Enabled = True
            Else
                ' The message box blocks until dismissed; PasswordFail then runs on the tab
                ' control's thread through Invoke.
                MsgBox("Password Incorrect")
                TabControl.Invoke(New DelegatePasswordFail(AddressOf PasswordFail))
            End If

            ' Only the local reference is cleared; the shared comms object stays available to
            ' other code.
            cmObj = Nothing

        Catch ex As Exception
            ' Logs the exception with an empty context string, then restores the UI so the user is
            ' not left with a disabled form.
            log.ErrorLogging(ex, "")
            ' Value is not reset here, but the next run starts again at 0.
            ProgressBarPanelInterface.Visible = False
            TabControl.Enabled = True
        End Try
    End Sub

#End Region

End Class
