' Sends the alarm settings held in DesiredDeviceInfo to a connected device as a sequence of
' AT-style text commands, and shows progress on ProgressBarAlarms while doing so. Every command
' goes through the shared comms object over MyConnectionInfo.ConnectionType. Each reply replaces
' the shared receivedata field, which is then searched for "OK" before the bar is advanced. Flags
' on Features decide which groups are sent, and UsesCombinedAlarms switches tamper, power and
' battery between a single message command and a separate alarm, restore and enable triple. The
' write runs only after CheckPassword returns True.
Partial Public Class FrmConfiguration
    Inherits System.Windows.Forms.Form

#Region "Alarms"

    ''' <summary>
    ''' Sends the commands strictly in written order and checks each reply only to move the progress
    ''' bar. A reply without "OK" leaves the bar where it is, and the sequence simply continues with
    ''' the next command.
    ''' </summary>
    Private Sub UpdateAlarmData()

        ' When CheckPassword returns anything other than True, nothing is sent and the progress
        ' bar is not touched.
        If CheckPassword() = True Then

            ' Each acknowledged command adds 50 to a bar whose Maximum is 100. For example, if the
            ' override and regular test alarm commands both reply OK, the value goes 0, 50, 100.
            ' ProgressBar.Increment clamps any further increments at 100, so the bar reads full
            ' from the second acknowledged command onward.
            Me.ProgressBarAlarms.Maximum = 100
            Me.ProgressBarAlarms.Value = 0
            Me.ProgressBarAlarms.Visible = True

            ' Every call below uses the comms object, the same connection type, True and 200 as
            ' arguments. Each result overwrites the form-level receivedata field, so every OK
            ' check sees only the reply to the command just above it. The first command's reply is
            ' not checked. With verbose results on, later replies carry the words OK or ERROR that
            ' the Contains checks search for.
            With comms

                '******************************************************************
                '****************Disable echo and set verbose result*****
                '******************************************************************
                receivedata = .SendCommand("ATE0V1%I1=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)

                '******************************************************************
                '****************Alarm Override*****
                '******************************************************************
                If DesiredDeviceInfo.AlarmOveride = True Then
                    ' The override flag goes to %I26 as 1 or 0, and both branches count an OK
                    ' reply the same way.
                    receivedata = .SendCommand("AT%I26=1" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    ' Contains matches "OK" anywhere in the reply text, so the reply does not have
                    ' to consist of OK alone.
                    If receivedata.Contains("OK") Then
                        ' Increment is relative to the current value, so the bar's position
                        ' depends on how many earlier commands replied OK, not on which ones.
                        Me.ProgressBarAlarms.Increment(50)
                    ElseIf receivedata.Contains("ERROR") Then
                        'dont currently have error handling here just ignore
                    End If
                Else
                    receivedata = .SendCommand("AT%I26=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    ElseIf receivedata.Contains("ERROR") Then
                        'dont currently have error handling here just ignore
                    End If
                End If

                ' Optional settings are sent only when Features reports support for them. Without
                ' a feature, its command is not sent at all and adds nothing to the bar.
                If Features.HasRegularTestAlarm Then
                    ' The period is joined by string concatenation: a RegularTestAlarmPeriod of 24
                    ' produces AT%I94=24 followed by CR LF.
                    receivedata = .SendCommand("AT%I94=" & DesiredDeviceInfo.RegularTestAlarmPeriod & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If
                End If

                If Features.IsTouchNG Then
                    ' Convert.ToInt32 turns the mode setting into a number before it is placed
                    ' after AT%I93=.
                    receivedata = .SendCommand("AT%I93=" & Convert.ToInt32(DesiredDeviceInfo.Incert23Mode) & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If
                End If

                If Features.SupportsSiaTimestamp Then
                    ' The SIA timestamp setting follows the same pattern and is written to %G205
                    ' as the integer value of AddSiaTimeStamp.
                    receivedata = .SendCommand("AT%G205=" & Convert.ToInt32(DesiredDeviceInfo.AddSiaTimeStamp) & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If
                End If

                '******************************************************************
                '****************Tamper Alarm*****
                '******************************************************************
                If Features.HasConfigurableDeviceTamperAlarmMessage Then
                    ' With combined alarms, the tamper text goes in a single %G99 command, and no
                    ' restore text or enable flag is sent. Otherwise three separate commands set
                    ' the alarm text (^A17), the restore text (^B17) and the enable flag (^E17).
                    If Features.UsesCombinedAlarms = True Then
                        ' The doubled quotes place the message inside quote marks: a
                        ' TamperAlarmMessage of Case opened is sent as AT%G99="Case opened"
                        ' followed by CR LF.
                        receivedata = .SendCommand("AT%G99=""" & DesiredDeviceInfo.TamperAlarmMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If receivedata.Contains("OK") Then
                            Me.ProgressBarAlarms.Increment(50)
                        End If
                    Else
                        'Set Tamper message text
                        receivedata = .SendCommand("AT^A17=""" & DesiredDeviceInfo.TamperAlarmMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        ' Each of the three separate commands is checked on its own. A device that
                        ' accepts all three adds 150 to the bar, which still stops at 100.
                        If receivedata.Contains("OK") Then
                            Me.ProgressBarAlarms.Increment(50)
                        End If

                        receivedata = .SendCommand("AT^B17=""" & DesiredDeviceInfo.TamperRestoreMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If receivedata.Contains("OK") Then
                            Me.ProgressBarAlarms.Increment(50)
                        End If

                        ' Only one of the two enable commands runs, so the single OK check after
                        ' them covers whichever value was sent.
                        If DesiredDeviceInfo.TamperMessageEnabled = True Then
                            receivedata = .SendCommand("AT^E17=1" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        Else
                            receivedata = .SendCommand("AT^E17=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        End If
                        If receivedata.Contains("OK") Then
                            Me.ProgressBarAlarms.Increment(50)
                        End If
                    End If
                End If

                '******************************************************************
                '****************Power Alarm*****
                '******************************************************************
                If Features.HasPowerFailAlarm Then

                    ' Power follows the tamper layout, using index 19 in the separate form and
                    ' !M11 in the combined form.
                    If Features.UsesCombinedAlarms = True Then
                        receivedata = .SendCommand("AT!M11=""" & DesiredDeviceInfo.PowerAlarmMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If receivedata.Contains("OK") Then
                            Me.ProgressBarAlarms.Increment(50)
                        End If
                    Else
                        'Set Power message text
                        receivedata = .SendCommand("AT^A19=""" & DesiredDeviceInfo.PowerAlarmMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If receivedata.Contains("OK") Then
                            Me.ProgressBarAlarms.Increment(50)
                        End If

                        ' The restore text is sent even when PowerMessageEnabled is False; the
                        ' enable flag is only the third command of the triple.
                        receivedata = .SendCommand("AT^B19=""" & DesiredDeviceInfo.PowerRestoreMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If receivedata.Contains("OK") Then
                            Me.ProgressBarAlarms.Increment(50)
                        End If

                        If DesiredDeviceInfo.PowerMessageEnabled = True Then
                            receivedata = .SendCommand("AT^E19=1" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        Else
                            receivedata = .SendCommand("AT^E19=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        End If
                        If receivedata.Contains("OK") Then
                            Me.ProgressBarAlarms.Increment(50)
                        End If
                    End If
                End If

                '******************************************************************
                '****************Battery Alarm*****
                '******************************************************************
                If Features.HasBatteryAlarm Then

                    ' Battery uses index 20 for the separate commands and !M16 when alarms are
                    ' combined.
                    If Features.UsesCombinedAlarms = True Then
                        receivedata = .SendCommand("AT!M16=""" & DesiredDeviceInfo.BatteryAlarmMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If receivedata.Contains("OK") Then
                            Me.ProgressBarAlarms.Increment(50)
                        End If
                    Else
                        'Set Battery message text
                        receivedata = .SendCommand("AT^A20=""" & DesiredDeviceInfo.BatteryAlarmMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If receivedata.Contains("OK") Then
                            Me.ProgressBarAlarms.Increment(50)
                        End If

                        receivedata = .SendCommand("AT^B20=""" & DesiredDeviceInfo.BatteryRestoreMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If receivedata.Contains("OK") Then
                            Me.ProgressBarAlarms.Increment(50)
                        End If

                        ' The enable command for battery is chosen the same way as for tamper and
                        ' power, as ^E20=1 or ^E20=0.
                        If DesiredDeviceInfo.BatteryMessageEnabled = True Then
                            receivedata = .SendCommand("AT^E20=1" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        Else
                            receivedata = .SendCommand("AT^E20=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        End If
                        If receivedata.Contains("OK") Then
                            Me.ProgressBarAlarms.Increment(50)
                        End If
                    End If

                End If

                '******************************************************************
                '****************DC09 Alarms*****
                '******************************************************************
                If Features.SupportsDc09Transmitter = True Then

                    ' For a DC09 transmitter, each connection type gets the same triple as the
                    ' separate tamper form. ^A<n> carries the alarm text, ^B<n> the restore text,
                    ' and ^E<n> 1 or 0 from its enabled flag, with indices 65 to 72. This block
                    ' does not look at UsesCombinedAlarms.
                    receivedata = .SendCommand("AT^A65=""" & DesiredDeviceInfo.EthernetConnectionAlarmMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If

                    receivedata = .SendCommand("AT^B65=""" & DesiredDeviceInfo.EthernetConnectionRestoreMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If

                    If DesiredDeviceInfo.EthernetConnectionMessageEnabled = True Then
                        receivedata = .SendCommand("AT^E65=1" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    Else
                        receivedata = .SendCommand("AT^E65=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    End If
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If

                    '****************Cellular Registration*****
                    receivedata = .SendCommand("AT^A66=""" & DesiredDeviceInfo.CellularRegistrationAlarmMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    ' Cellular registration uses index 66, and its replies are checked exactly
                    ' like the Ethernet ones above.
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If

                    receivedata = .SendCommand("AT^B66=""" & DesiredDeviceInfo.CellularRegistrationRestoreMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If

                    If DesiredDeviceInfo.CellularRegistrationMessageEnabled = True Then
                        receivedata = .SendCommand("AT^E66=1" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    Else
                        receivedata = .SendCommand("AT^E66=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    End If
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If

                    '****************Wifi*****
                    receivedata = .SendCommand("AT^A67=""" & DesiredDeviceInfo.WifiConnectionAlarmMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If

                    receivedata = .SendCommand("AT^B67=""" & DesiredDeviceInfo.WifiConnectionRestoreMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If

                    If DesiredDeviceInfo.WifiConnectionMessageEnabled = True Then
                        receivedata = .SendCommand("AT^E67=1" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    Else
                        receivedata = .SendCommand("AT^E67=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    End If
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If

                    '****************Dial Port Fault*****
                    receivedata = .SendCommand("AT^A68=""" & DesiredDeviceInfo.DialPortFaultAlarmMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If

                    receivedata = .SendCommand("AT^B68=""" & DesiredDeviceInfo.DialPortFaultRestoreMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If

                    If DesiredDeviceInfo.DialPortFaultMessageEnabled = True Then
                        receivedata = .SendCommand("AT^E68=1" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    Else
                        receivedata = .SendCommand("AT^E68=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    End If
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If

                    '****************RS232*****
                    receivedata = .SendCommand("AT^A69=""" & DesiredDeviceInfo.RS2321ConnectionAlarmMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    ' The first RS232 port uses index 69. The second port below uses 71 and the
                    ' Com connection after it uses 70, so the indices are not sent in ascending
                    ' order.
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If

                    receivedata = .SendCommand("AT^B69=""" & DesiredDeviceInfo.RS2321ConnectionRestoreMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If

                    If DesiredDeviceInfo.RS2321ConnectionMessageEnabled = True Then
                        receivedata = .SendCommand("AT^E69=1" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    Else
                        receivedata = .SendCommand("AT^E69=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    End If
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If

                    '****************RS2322*****
                    receivedata = .SendCommand("AT^A71=""" & DesiredDeviceInfo.RS2322ConnectionAlarmMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If

                    receivedata = .SendCommand("AT^B71=""" & DesiredDeviceInfo.RS2322ConnectionRestoreMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If

                    If DesiredDeviceInfo.RS2322ConnectionMessageEnabled = True Then
                        receivedata = .SendCommand("AT^E71=1" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    Else
                        receivedata = .SendCommand("AT^E71=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    End If
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If

                    '****************Com*****
                    receivedata = .SendCommand("AT^A70=""" & DesiredDeviceInfo.ComConnectionAlarmMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If

                    receivedata = .SendCommand("AT^B70=""" & DesiredDeviceInfo.ComConnectionRestoreMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If

                    If DesiredDeviceInfo.ComConnectionMessageEnabled = True Then
                        receivedata = .SendCommand("AT^E70=1" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    Else
                        receivedata = .SendCommand("AT^E70=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    End If
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If

                    '****************RS485*****
                    receivedata = .SendCommand("AT^A72=""" & DesiredDeviceInfo.RS485ConnectionAlarmMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If

                    receivedata = .SendCommand("AT^B72=""" & DesiredDeviceInfo.RS485ConnectionRestoreMessage & """" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If

                    ' RS485 at index 72 is the last command of the DC09 group, and of the whole
                    ' sequence when that group is supported.
                    If DesiredDeviceInfo.RS485ConnectionMessageEnabled = True Then
                        receivedata = .SendCommand("AT^E72=1" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    Else
                        receivedata = .SendCommand("AT^E72=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    End If
                    If receivedata.Contains("OK") Then
                        Me.ProgressBarAlarms.Increment(50)
                    End If
                End If
            End With

            ' The bar is hidden once the sequence ends, whatever value it reached. Its Value is
            ' not reset here, which is why the start of the method sets it back to 0.
            Me.ProgressBarAlarms.Visible = False
        End If
    End Sub


    Private Sub RefreshAlarmStatus()
    End Sub
#End Region

End Class
