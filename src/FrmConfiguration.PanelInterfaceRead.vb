' Reads the panel's interface settings over the current connection on a background worker thread
' and stores them on MyDeviceInfo. RefreshPanelInterfaceData first checks the password and
' disables GSM and status updates. For each interface that the Features flags report as present,
' it sends query commands one at a time and parses a reply only if the reply contains OK. A failed
' query adds a label to an error list and the run continues, but any other exception ends the
' whole run. Progress goes to BackgroundWorker in steps out of 14, and at the end the operator
' sees the failed labels or tabpanelState is set.
Imports IRISToolbox.ClsComms
Imports System.Text

Partial Public Class FrmConfiguration
    Inherits Form

#Region "Methods used by worker thread in background"

    ''' <summary>
    ''' Queries follow one pattern: SendCommand with the connection type, True and 200; a check that
    ''' the reply contains OK; CleanResponse on the reply; then ReceiveData is converted into a
    ''' MyDeviceInfo property. A reply without OK throws IRISDataReceivedException, and the local
    ''' Catch turns it into one line in errMsg, so one unreadable setting does not stop the rest.
    ''' Conversion errors are a different exception type and reach the outer Catch instead.
    ''' </summary>
    Private Sub RefreshPanelInterfaceData()

        ' Gathers one label per setting that could not be read. At the end, its length decides
        ' whether the operator gets a message or tabpanelState is set.
        Dim errMsg As New StringBuilder
        ' Progress is reported as 100 / total * n. VB evaluates this as a Double and converts it
        ' to the Integer that ReportProgress takes, so for n = 4, 100 / 14 * 4 is about 28.57 and
        ' is passed as 29.
        Dim total As Integer = 14
        Dim cc As ClsComms

        Try
            ' cc holds the comms object for the whole run and is cleared after the last query. An
            ' exception skips that clearing, but cc is a local variable.
            cc = comms

            ' Verify access level
            If CheckPassword() Then

                ' Disable GSM and Status Updates
                ReceiveData = cc.SendCommand("ATE0V1%I1=0" & vbCrLf,
                                             MyConnectionInfo.ConnectionType, True, 200)

                ' The five dial-port queries run only on panels that report a dial port. On other
                ' panels these MyDeviceInfo properties keep whatever values they had before this
                ' call.
                If Features.HasDialPort Then

                    ' Query Dial Port Tamper Monitor
                    Try
                        ReceiveData = cc.SendCommand("AT%T5?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        ' Only a reply containing OK is parsed. Anything else, including an empty
                        ' reply, throws the local exception, so the label below is added to errMsg
                        ' and DialTamperMonitor keeps its previous value.
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, False)
                            ' CBool accepts True/False text and numeric text, so a cleaned reply
                            ' of 1 gives True and 0 gives False. Text that is neither throws
                            ' InvalidCastException, which this local Catch does not handle, so the
                            ' whole refresh ends in the outer Catch.
                            MyDeviceInfo.DialTamperMonitor = CBool(ReceiveData)
                        Else
                            Throw New IRISDataReceivedException
                        End If
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("Dial Port Tamper Monitor")
                    End Try

                    ' 100 / 14 is about 7.14 and is passed as 7. Later steps scale the same
                    ' fraction, so step 2 reports 14 and step 3 reports 21.
                    BackgroundWorker.ReportProgress(100 / total)

                    ' Query Dial Port Report Poll Fail
                    Try
                        ReceiveData = cc.SendCommand("AT%D3?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, False)
                            MyDeviceInfo.DialReportPollFail = CBool(ReceiveData)
                        Else
                            Throw New IRISDataReceivedException
                        End If
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("Dial Port Report Poll Fail")
                    End Try

                    BackgroundWorker.ReportProgress(100 / total * 2)

                    ' Query Dial Port Enable Ringtone
                    Try
                        ReceiveData = cc.SendCommand("AT%I32?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, False)
                            MyDeviceInfo.DialEnableRingtone = CBool(ReceiveData)
                        Else
                            Throw New IRISDataReceivedException
                        End If
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("Dial Port Enable Ringtone")
                    End Try

                    BackgroundWorker.ReportProgress(100 / total * 3)

                    ' Query Dial Port Ring Cadence
                    Try
                        ReceiveData = cc.SendCommand("AT%D0?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, False)
                            ' CInt parses the reply text as a number and rounds any fraction.
                            ' Non-numeric text throws InvalidCastException rather than the local
                            ' exception, so it aborts the refresh instead of being listed in
                            ' errMsg.
                            MyDeviceInfo.DialRingCadence = CInt(ReceiveData)
                        Else
                            Throw New IRISDataReceivedException
                        End If
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("Dial Port Ring Cadence")
                    End Try

                    BackgroundWorker.ReportProgress(100 / total * 4)

                    ' Query Dial Port Routing
                    Try
                        ReceiveData = cc.SendCommand("AT%D2?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, False)
                            MyDeviceInfo.DialPortRouting = CInt(ReceiveData)
                        Else
                            Throw New IRISDataReceivedException
                        End If
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("Dial Port Routing")
                    End Try

                End If

                ' This step is reported whether or not the dial-port block ran, so progress still
                ' advances on panels without a dial port.
                BackgroundWorker.ReportProgress(100 / total * 5)

                ' The dial tone query sits outside the dial-port block and depends only on the
                ' TouchNG flag.
                If Features.IsTouchNG Then

                    ' Query Dial Port Dial Tone
                    Try
                        ReceiveData = cc.SendCommand("AT%D61?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, False)
                            MyDeviceInfo.DialPortDialTone = CInt(ReceiveData)
                        Else
                            Throw New IRISDataReceivedException
                        End If
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("Dial Port Dial Tone")
                    End Try

                    BackgroundWorker.ReportProgress(100 / total * 4)

                End If

                ' The serial tamper and poll-fail settings are read once if any of the COM, RS232
                ' port 1 or RS232 port 2 flags is set, not once per port.
                If Features.HasComPort OrElse
                        Features.HasRS232Port1 OrElse
                        Features.HasRS232Port2 Then

                    ' Query Serial Port Tamper Monitor
                    Try
                        ReceiveData = cc.SendCommand("AT%T6?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, False)
                            MyDeviceInfo.SerialTamperMonitor = CBool(ReceiveData)
                        Else
                            Throw New IRISDataReceivedException
                        End If
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("Serial Port Tamper Monitor")
                    End Try

                    BackgroundWorker.ReportProgress(100 / total * 6)

                    ' Query Serial Port Report Poll Fail
                    Try
                        ReceiveData = cc.SendCommand("AT%A12?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, False)
                            MyDeviceInfo.SerialReportPollFail = CBool(ReceiveData)
                        Else
                            Throw New IRISDataReceivedException
                        End If
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("Serial Port Report Poll Fail")
                    End Try

                End If ' Features.HasComPort/1/2

                BackgroundWorker.ReportProgress(100 / total * 7)

                ' Reads the mode (TouchNG only) and the baud rate, then reads the parity and
                ' word-length codes. Both codes must be read before they can be combined into
                ' ComPortParity.
                If Features.HasComPort Then

                    If Features.IsTouchNG Then

                        ' Query COM Port Mode
                        Try
                            ' On panels that are not TouchNG, ComPortEmulationMode is not read and
                            ' keeps its previous value.
                            ReceiveData = cc.SendCommand("AT%A13?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                            If ReceiveData.Contains("OK") Then
                                CleanResponse(ReceiveData, False)
                                MyDeviceInfo.ComPortEmulationMode = CInt(ReceiveData)
                            Else
                                Throw New IRISDataReceivedException
                            End If
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("Serial Port Mode")
                        End Try

                    End If

                    ' Query COM Baud Rate
                    Try
                        ReceiveData = cc.SendCommand("AT#4S37?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, False)
                            MyDeviceInfo.ComPortBaud = CInt(ReceiveData)
                        Else
                            Throw New IRISDataReceivedException
                        End If
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("Serial Port Baud Rate")
                    End Try

                    ' Query COM Parity 
                    Dim comparity As Int16
                    ' comparity starts at 0. If this query fails it stays 0 and is still used in
                    ' the combination below, exactly as if the panel had reported 0.
                    Try
                        ReceiveData = cc.SendCommand("AT#4S47?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, False)
                            ' CInt's Integer result is narrowed to Int16 here. A reply outside the
                            ' Int16 range throws OverflowException, and only the outer Catch
                            ' handles that.
                            comparity = CInt(ReceiveData)
                        Else
                            Throw New IRISDataReceivedException
                        End If
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("Com Port Parity")
                    End Try

                    ' Query COM Word Length
                    Dim comlength As Int16
                    Try
                        ReceiveData = cc.SendCommand("AT#4S48?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, False)
                            ' Same narrowing as for comparity. A failed query leaves comlength at
                            ' 0.
                            comlength = CInt(ReceiveData)
                        Else
                            Throw New IRISDataReceivedException
                        End If
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("Com Port Word Length")
                    End Try

                    ' Transform code into parity
                    If comparity = 0 And comlength = 0 Then
                        ' Only four code pairs are recognised: parity 0 with length 0 gives 0, 2
                        ' with 1 gives 1, 2 with 0 gives 2, and 3 with 0 gives 3. Any other pair,
                        ' such as parity 3 with length 1, goes to the Else and also gives 0. So an
                        ' unknown or unreadable pair cannot be told apart from 0/0.
                        MyDeviceInfo.ComPortParity = 0
                    ElseIf comparity = 2 And comlength = 1 Then
                        MyDeviceInfo.ComPortParity = 1
                    ElseIf comparity = 2 And comlength = 0 Then
                        MyDeviceInfo.ComPortParity = 2
                    ElseIf comparity = 3 And comlength = 0 Then
                        MyDeviceInfo.ComPortParity = 3
                    Else
                        MyDeviceInfo.ComPortParity = 0
                    End If

                End If ' Features.HasComPort

                BackgroundWorker.ReportProgress(100 / total * 8)

                ' RS232 port 1 uses the same baud, parity and word-length scheme as the COM port,
                ' with #1 in place of #4 in the command prefix.
                If Features.HasRS232Port1 Then

                    ' Query RS232 Port 1 Configuration
                    Try
                        ReceiveData = cc.SendCommand("AT%A9?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, False)
                            MyDeviceInfo.RS232Port1EmulationMode = CInt(ReceiveData)
                        Else
                            Throw New IRISDataReceivedException
                        End If
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("RS232 Port 1 Configuration")
                    End Try

                    If Features.IsTouchNG Then


                        ' Query Espa SIA Mode
                        Try
                            ' The TEF query shares this Try. It runs only if the SIA query
                            ' succeeded and SupportsEspaTEFMode is set, and a failure of either
                            ' query is reported under the single Espa SIA Mode label.
                            ReceiveData = cc.SendCommand("AT%I92?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                            If ReceiveData.Contains("OK") Then
                                CleanResponse(ReceiveData, False)
                                MyDeviceInfo.EspaSiaMode = CInt(ReceiveData)
                            Else
                                Throw New IRISDataReceivedException
                            End If

                            If Features.SupportsEspaTEFMode = True Then
                                ReceiveData = cc.SendCommand("AT%I128?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                                If ReceiveData.Contains("OK") Then
                                    CleanResponse(ReceiveData, False)
                                    MyDeviceInfo.EspaTefMode = CInt(ReceiveData)
                                Else
                                    Throw New IRISDataReceivedException
                                End If
                            End If
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("Espa SIA Mode")
                        End Try

                    End If

                    ' Query Serial 1 Baud Rate
                    Try
                        ReceiveData = cc.SendCommand("AT#1S37?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, False)
                            MyDeviceInfo.RS232Port1Baud = CInt(ReceiveData)
                        Else
                            Throw New IRISDataReceivedException
                        End If
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("Serial Port 1 Baud Rate")
                    End Try

                    ' Query Serial 1 Parity 
                    Dim serialparity As Int16
                    ' serialparity is declared inside this If block, so it is a different variable
                    ' from the one in the port 2 block and starts at 0 here.
                    Try
                        ReceiveData = cc.SendCommand("AT#1S47?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, False)
                            serialparity = CInt(ReceiveData)
                        Else
                            Throw New IRISDataReceivedException
                        End If
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("Serial Port 1 Parity")
                    End Try

                    ' Query Serial 1 Word Length
                    Dim seriallength As Int16
                    Try
                        ReceiveData = cc.SendCommand("AT#1S48?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, False)
                            seriallength = CInt(ReceiveData)
                        Else
                            Throw New IRISDataReceivedException
                        End If
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("Serial Port 1 Word Length")
                    End Try

                    ' Transform code into parity
                    If serialparity = 0 And seriallength = 0 Then
                        ' Same mapping as for the COM port: pairs 0/0, 2/1, 2/0 and 3/0 give 0, 1,
                        ' 2 and 3, and every other pair gives 0.
                        MyDeviceInfo.RS232Port1Parity = 0
                    ElseIf serialparity = 2 And seriallength = 1 Then
                        MyDeviceInfo.RS232Port1Parity = 1
                    ElseIf serialparity = 2 And seriallength = 0 Then
                        MyDeviceInfo.RS232Port1Parity = 2
                    ElseIf serialparity = 3 And seriallength = 0 Then
                        MyDeviceInfo.RS232Port1Parity = 3
                    Else
                        MyDeviceInfo.RS232Port1Parity = 0
                    End If

                End If ' Features.HasRS232Port1

                BackgroundWorker.ReportProgress(100 / total * 9)

                ' RS232 port 2 reads its emulation mode with %A14 and its line settings with the
                ' #3 prefix. It is otherwise handled exactly like port 1.
                If Features.HasRS232Port2 Then

                    ' Query RS232 Port 2 Emulation Mode
                    Try
                        ReceiveData = cc.SendCommand("AT%A14?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, False)
                            MyDeviceInfo.RS232Port2EmulationMode = CInt(ReceiveData)
                        Else
                            Throw New IRISDataReceivedException
                        End If
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("RS232 Port 2 Emulation Mode")
                    End Try

                    ' Query Serial 2 Baud Rate
                    Try
                        ReceiveData = cc.SendCommand("AT#3S37?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, False)
                            MyDeviceInfo.RS232Port2Baud = CInt(ReceiveData)
                        Else
                            Throw New IRISDataReceivedException
                        End If
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("Serial Port 2 Baud Rate")
                    End Try

                    ' Query Serial 2 Parity
                    Dim serialparity As Int16
                    ' This serialparity is local to the port 2 block and starts at 0, independent
                    ' of any value read for port 1.
                    Try
                        ReceiveData = cc.SendCommand("AT#3S47?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, False)
                            serialparity = CInt(ReceiveData)
                        Else
                            Throw New IRISDataReceivedException
                        End If
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("Serial Port 2 Parity")
                    End Try

                    ' Query Serial 2 Word Length
                    Dim seriallength As Int16
                    Try
                        ReceiveData = cc.SendCommand("AT#3S48?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, False)
                            seriallength = CInt(ReceiveData)
                        Else
                            Throw New IRISDataReceivedException
                        End If
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("Serial Port 2 Word Length")
                    End Try

                    ' Transform code into parity
                    If serialparity = 0 And seriallength = 0 Then
                        ' Same four-pair mapping, so for example parity 2 with length 1 stores 1
                        ' in RS232Port2Parity.
                        MyDeviceInfo.RS232Port2Parity = 0
                    ElseIf serialparity = 2 And seriallength = 1 Then
                        MyDeviceInfo.RS232Port2Parity = 1
                    ElseIf serialparity = 2 And seriallength = 0 Then
                        MyDeviceInfo.RS232Port2Parity = 2
                    ElseIf serialparity = 3 And seriallength = 0 Then
                        MyDeviceInfo.RS232Port2Parity = 3
                    Else
                        MyDeviceInfo.RS232Port2Parity = 0
                    End If

                End If ' Features.HasRS232Port2

                BackgroundWorker.ReportProgress(100 / total * 10)

                ' Mode, system ID and emulation mode are read only when an RS485 port is present.
                ' The first two each advance progress by one step.
                If Features.HasRS485Port Then

                    ' Query RS485 Port Mode
                    Try
                        ReceiveData = cc.SendCommand("AT%A10?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, False)
                            MyDeviceInfo.RS485PortMode = CInt(ReceiveData)
                        Else
                            Throw New IRISDataReceivedException
                        End If
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("RS485 Port Mode")
                    End Try

                    BackgroundWorker.ReportProgress(100 / total * 11)

                    ' Query RS485 System ID
                    Try
                        ReceiveData = cc.SendCommand("AT%I43?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, False)
                            ' The system ID is stored as the cleaned reply text with no
                            ' conversion, so any text is accepted.
                            MyDeviceInfo.RS485SystemID = ReceiveData
                        Else
                            Throw New IRISDataReceivedException
                        End If
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("System ID")
                    End Try

                    BackgroundWorker.ReportProgress(100 / total * 12)

                    ' Query RS485 Emulation Mode
                    Try
                        ReceiveData = cc.SendCommand("AT%I46?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, False)
                            MyDeviceInfo.RS485EmulationMode = CInt(ReceiveData)
                        ElseIf Not ReceiveData.Contains("ERROR") Then
                            Throw New IRISDataReceivedException
                        End If
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("RS485 Emulation Mode")
                    End Try

                End If ' Features.HasRS485Port

                ' Last intermediate step: 100 / 14 * 13 is about 92.86 and is passed as 93. The
                ' Ethernet 2, extra-feature and 4xx queries that follow report no progress until
                ' the final 100.
                BackgroundWorker.ReportProgress(100 / total * 13)

                If Features.HasEthernet2 Then

                    ' Query Ethernet 2 Remote Access - Siemens
                    Try
                        ' The remote access query needs only the Ethernet 2 flag. The emulation
                        ' and DC-09 queries below also need Ethernet 2 emulation support.
                        ReceiveData = cc.SendCommand("AT%I76?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, False)
                            MyDeviceInfo.Ethernet2RemoteAccess = CInt(ReceiveData)
                        Else
                            Throw New IRISDataReceivedException
                        End If
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("Ethernet 2 Remote Access - Siemens")
                    End Try

                    If Features.HasEthernet2Emulations Then


                        ' The emulation mode is read through %A15 only when panel-specific
                        ' Ethernet 2 modes are not supported. Otherwise Ethernet2EmulationMode is
                        ' not touched here.
                        If Not Features.SupportsPanelSpecificEth2Modes = True Then

                            ' Query Ethernet 2 Emulation Mode
                            Try
                                ReceiveData = cc.SendCommand("AT%A15?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                                If ReceiveData.Contains("OK") Then
                                    CleanResponse(ReceiveData, False)
                                    MyDeviceInfo.Ethernet2EmulationMode = CInt(ReceiveData)
                                Else
                                    Throw New IRISDataReceivedException
                                End If
                            Catch ex As IRISDataReceivedException
                                errMsg.AppendLine("Ethernet 2 Emulation Mode")
                            End Try

                        End If

                        If Features.SupportsDc09Receiver Then

                            ' Query Ethernet 2 DC-09 Encryption
                            Try
                                ' The four DC-09 queries each have their own Try, so a failure in
                                ' one does not stop the others.
                                ReceiveData = cc.SendCommand("AT%I129?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                                If ReceiveData.Contains("OK") Then
                                    CleanResponse(ReceiveData, False)
                                    MyDeviceInfo.Ethernet2Dc09Encryption = CInt(ReceiveData)
                                Else
                                    Throw New IRISDataReceivedException
                                End If
                            Catch ex As IRISDataReceivedException
                                errMsg.AppendLine("Ethernet 2 DC-09 Encryption")
                            End Try

                            ' Query Ethernet 2 DC-09 Encryption Key
                            Try
                                ReceiveData = cc.SendCommand("AT%I130?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                                If ReceiveData.Contains("OK") Then
                                    CleanResponse(ReceiveData, False)
                                    ' The key is stored as the cleaned reply text without
                                    ' conversion, so its format is not checked here.
                                    MyDeviceInfo.Ethernet2Dc09EncryptionKey = ReceiveData
                                Else
                                    Throw New IRISDataReceivedException
                                End If
                            Catch ex As IRISDataReceivedException
                                errMsg.AppendLine("Ethernet 2 DC-09 Encryption Key")
                            End Try

                            ' Query Ethernet 2 DC-09 Polling Period
                            Try
                                ReceiveData = cc.SendCommand("AT%I131?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                                If ReceiveData.Contains("OK") Then
                                    CleanResponse(ReceiveData, False)
                                    MyDeviceInfo.Ethernet2Dc09PollingPeriod = CInt(ReceiveData)
                                Else
                                    Throw New IRISDataReceivedException
                                End If
                            Catch ex As IRISDataReceivedException
                                errMsg.AppendLine("Ethernet 2 DC-09 Polling Period")
                            End Try

                            ' Query Ethernet 2 DC-09 IP Port
                            Try
                                ReceiveData = cc.SendCommand("AT%I132?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                                If ReceiveData.Contains("OK") Then
                                    CleanResponse(ReceiveData, False)
                                    MyDeviceInfo.Ethernet2Dc09IpPort = CInt(ReceiveData)
                                Else
                                    Throw New IRISDataReceivedException
                                End If
                            Catch ex As IRISDataReceivedException
                                errMsg.AppendLine("Ethernet 2 DC-09 IP Port")
                            End Try

                        End If ' Features.SupportsDc09Receiver

                    End If ' Features.HasEthernet2Emulations

                End If ' Features.HasEthernet2

                If Features.HasExtraFeatures Then

                    ' Query Extra Features
                    Try
                        ReceiveData = cc.SendCommand("AT%T8?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                        If ReceiveData.Contains("OK") Then
                            CleanResponse(ReceiveData, False)
                            MyDeviceInfo.ExtraFeatures = CInt(ReceiveData)
                        Else
                            Throw New IRISDataReceivedException
                        End If
                    Catch ex As IRISDataReceivedException
                        errMsg.AppendLine("Extra Features")
                    End Try

                    ' Tamper input is read only when the panel has both extra features and the
                    ' TouchNG flag. Its reply goes through CBool, so numeric text 0 or 1 is
                    ' accepted.
                    If Features.IsTouchNG Then

                        ' Query Tamper Input
                        Try
                            ReceiveData = cc.SendCommand("AT%I78?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                            If ReceiveData.Contains("OK") Then
                                CleanResponse(ReceiveData, False)
                                MyDeviceInfo.TamperInput = CBool(ReceiveData)
                            Else
                                Throw New IRISDataReceivedException
                            End If
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("Tamper Input")
                        End Try

                    End If

                End If ' Features.HasExtraFeatures

                ' The ESMI and EBLTalk queries each need the 4xx flag plus their own feature flag.
                If Features.Is4xx Then

                    If Features.HasEsmi Then

                        ' Query Esmi Sia Mode
                        Try
                            ReceiveData = cc.SendCommand("AT%I109?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                            If ReceiveData.Contains("OK") Then
                                CleanResponse(ReceiveData, False)
                                MyDeviceInfo.EsmiSiaMode = CInt(ReceiveData)
                            Else
                                Throw New IRISDataReceivedException
                            End If
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("ESMI SIA Mode")
                        End Try

                    End If

                    If Features.HasEblTalk Then

                        ' Query EBLTalk Swap Mode
                        Try
                            ReceiveData = cc.SendCommand("AT%I111?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                            If ReceiveData.Contains("OK") Then
                                CleanResponse(ReceiveData, False)
                                MyDeviceInfo.EBLTalkSwapMode = CInt(ReceiveData)
                            Else
                                Throw New IRISDataReceivedException
                            End If
                        Catch ex As IRISDataReceivedException
                            errMsg.AppendLine("EBLTalk Swap Mode")
                        End Try

                    End If

                End If ' Features.Is4xx

                ' Progress is set to 100 no matter which sections ran, so it ends complete even
                ' when some were skipped.
                BackgroundWorker.ReportProgress(100)

                ' Notify the operator if some information could not be retrieved
                If errMsg.Length > 0 Then
                    ' Any entry in errMsg means at least one query failed. All failed labels are
                    ' shown together, and tabpanelState is left unchanged.
                    Dim s As New StringBuilder

                    s.AppendLine("The following information could not be recovered:" & vbCrLf)
                    s.AppendLine(errMsg.ToString)
                    s.AppendLine("You may be able to recover this data by clicking the " &
                                 """Refresh From Connected Terminal"" button.")
                    ' MsgBox is called on the worker thread and blocks it until the operator
                    ' closes the box.
                    MsgBox(s.ToString)
                Else
                    ' tabpanelState becomes True only after a run with no failed queries. A run
                    ' with failures does not reset it to False.
                    tabpanelState = True
                End If

            Else
                ' A failed password check skips every query. PasswordFail runs through
                ' TabControl.Invoke, so it executes on the control's UI thread while the worker
                ' waits for it to finish.
                TabControl.Invoke(New DelegatePasswordFail(AddressOf PasswordFail))
            End If

            cc = Nothing

        Catch ex As Exception
            ' Catches any other exception raised in the Try, such as the conversion errors above.
            ' The remaining queries are skipped, values already stored on MyDeviceInfo stay, and
            ' no operator message is shown.
            log.ErrorLogging(ex, "")
            ' Forces progress to 100 so the progress display still finishes after an aborted run.
            BackgroundWorker.ReportProgress(100)
        End Try
    End Sub

#End Region

End Class
