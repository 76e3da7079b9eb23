Partial Public Class FrmConfiguration
    Inherits System.Windows.Forms.Form

    Public WithEvents RadioButtonWifiDHCP As System.Windows.Forms.RadioButton

    'DHCP Centre variables

    ''' <summary>
    ''' Polls the device with a fixed series of AT queries and stores each answer in MyDeviceInfo or
    ''' the DHCP fields. Any exception that no inner handler catches stops the series, and every
    ''' later field keeps its previous value.
    ''' </summary>
    Private Sub RefreshConnectionStatus()

        Try

            With comms

                'Request diaing status 
                ReceiveData = .SendCommand("AT%m6?" & vbCrLf, CShort(MyConnectionInfo.ConnectionType), True, 200)
                ' A reply without "OK" sets the status to -1, which marks it as unknown. A reply
                ' with "OK" but nothing left after cleaning leaves the previous status in place. A
                ' non-numeric reply makes CShort throw, and the rest of the series is skipped.
                If ReceiveData.Contains("OK") Then
                    CleanResponse(ReceiveData, True)
                    If Trim(ReceiveData).Length > 0 Then
                        MyDeviceInfo.DialStat = CShort(ReceiveData)
                        ReceiveData = ""
                    End If
                Else
                    MyDeviceInfo.DialStat = -1
                    ReceiveData = ""
                End If

                'Request Ethernet status
                ReceiveData = .SendCommand("AT%i21?" & vbCrLf, CShort(MyConnectionInfo.ConnectionType), True, 200)
                If ReceiveData.Contains("OK") Then
                    CleanResponse(ReceiveData, True)
                    If Trim(ReceiveData).Length > 0 Then
                        ' The reply goes through CInt first, so a value outside the Short range
                        ' raises OverflowException rather than being truncated.
                        MyDeviceInfo.EthStat = CShort(CInt(ReceiveData))
                        ReceiveData = ""
                    End If
                Else
                    MyDeviceInfo.EthStat = -1
                    ReceiveData = ""
                End If

                'Request ISDN Status information
                ReceiveData = .SendCommand("AT!c11?" & vbCrLf, CShort(MyConnectionInfo.ConnectionType), True, 200)
                If ReceiveData.Contains("OK") Then
                    CleanResponse(ReceiveData, True)
                    If Trim(ReceiveData).Length > 0 Then
                        MyDeviceInfo.ISDNStat = CShort(ReceiveData)
                        ReceiveData = ""
                    End If
                Else
                    MyDeviceInfo.ISDNStat = -1
                    ReceiveData = ""
                End If

                If Features.IsTouchNG Then

                    ' Only these three TouchNG model types are asked AT!p23?. Every other unit
                    ' gets AT!p0?. Both answers are parsed by the same block below.
                    If Features.ModelType = "400" OrElse Features.ModelType = "420" OrElse Features.ModelType = "440" Then

                        'Request PSTN Status information 605E 
                        '3G SELV ports
                        ReceiveData = .SendCommand("AT!p23?" & vbCrLf, CShort(MyConnectionInfo.ConnectionType), True, 200)

                    Else

                        'Request PSTN Status information 100/400/500
                        ReceiveData = .SendCommand("AT!p0?" & vbCrLf, CShort(MyConnectionInfo.ConnectionType), True, 200)

                    End If

                Else

                    'Request PSTN Status information 100/400/500
                    ReceiveData = .SendCommand("AT!p0?" & vbCrLf, CShort(MyConnectionInfo.ConnectionType), True, 200)

                End If
                If ReceiveData.Contains("OK") Then
                    CleanResponse(ReceiveData, True)
                    If Trim(ReceiveData).Length > 0 Then
                        MyDeviceInfo.PSTNStat = CShort(ReceiveData)
                        ReceiveData = ""
                    End If
                Else
                    MyDeviceInfo.PSTNStat = -1
                    ReceiveData = ""
                End If

                'Request GPRS Conn status information
                ReceiveData = .SendCommand("AT%g7?" & vbCrLf, CShort(MyConnectionInfo.ConnectionType), True, 200)
                If ReceiveData.Contains("OK") Then
                    CleanResponse(ReceiveData, True)
                    If Trim(ReceiveData).Length > 0 Then
                        MyDeviceInfo.GPRSStat = CShort(ReceiveData)
                        ReceiveData = ""
                    End If
                Else
                    MyDeviceInfo.GPRSStat = -1
                    ReceiveData = ""
                End If

                'ICCID of Non detached sim
                If Features.ReportsPlasticSimIcc = True Then
                    ' Unlike the status queries, a missing "OK" here throws. The outer handler
                    ' logs it and skips everything after this point, including the polling, DHCP
                    ' and Wi-Fi reads.
                    ReceiveData = .SendCommand("AT%G177?" & vbCrLf, CShort(MyConnectionInfo.ConnectionType), True, 200)
                    If ReceiveData.Contains("OK") Then
                        CleanResponse(ReceiveData, False)
                        MyDeviceInfo.PlasticSimICC = ReceiveData
                    Else
                        Throw New IRISDataReceivedException
                    End If
                End If

                If Features.HasEsim Then

                    'Return the currently selected SIM number
                    ReceiveData = .SendCommand("AT%G180?" & vbCrLf, CShort(MyConnectionInfo.ConnectionType), True, 200)
                    ' There is no fallback, so without "OK" CurrentSim keeps its previous value.
                    If ReceiveData.Contains("OK") Then
                        CleanResponse(ReceiveData, False)
                        MyDeviceInfo.CurrentSim = CShort(CInt(ReceiveData))
                    End If

                    'eSIM ICC
                    ReceiveData = .SendCommand("AT%G168?" & vbCrLf, CShort(MyConnectionInfo.ConnectionType), True, 200)
                    If ReceiveData.Contains("OK") Then
                        CleanResponse(ReceiveData, False)
                        MyDeviceInfo.ESimICC = ReceiveData
                    Else
                        ' A missing "OK" aborts the rest of the series, the same as the plastic
                        ' SIM ICCID read.
                        Throw New IRISDataReceivedException
                    End If

                End If

                ' Signal quality and cellular IP are only read while GPRSStat is 1. In any other
                ' state they keep whatever was last stored.
                If MyDeviceInfo.GPRSStat = 1 Then

                    'Request current CSQ Value
                    Dim splitString() As String
                    ReceiveData = .SendCommand("AT%g6?" & vbCrLf, CShort(MyConnectionInfo.ConnectionType), True, 200)
                    If ReceiveData.Contains("OK") Then
                        CleanResponse(ReceiveData, True)
                        If Trim(ReceiveData).Length > 0 Then
                            ' CByte accepts 0 to 255. A reply outside that range throws and ends
                            ' the series.
                            MyDeviceInfo.GSMCSQ = CByte(ReceiveData)
                            ReceiveData = ""
                        End If
                    End If

                    ReceiveData = .SendCommand("AT%g104?" & vbCrLf, CShort(MyConnectionInfo.ConnectionType), True, 200)
                    If ReceiveData.Contains("OK") Then
                        CleanResponse(ReceiveData, True)
                        ' Splitting an empty string gives one empty element, so index 0 exists
                        ' even before the length check.
                        splitString = Split(Trim(ReceiveData), " ")
                        If Trim(ReceiveData).Length > 0 Then

                            'Conversion required for 600 series firmware bug (removal required post update)
                            validation.ConverttoDottedIP(splitString(0))

                            'Validate IP Address of the current active IPV4 Connection
                            If validation.ValidateIPConverttoDotted(Trim(splitString(0))) Then
                                ' A zero address is shown as text, not as an address.
                                If splitString(0) = "0.0.0.0" Then
                                    MyDeviceInfo.CellularIp = "Not yet available"
                                Else
                                    MyDeviceInfo.CellularIp = splitString(0)
                                End If

                                ReceiveData = ""
                            End If
                        End If
                    Else
                        'Cellular connection, but ip not established
                        MyDeviceInfo.CellularIp = "Not yet available"
                    End If
                End If

                'Request the reported IP address of the connected client for 7000 series devices when in Ethernet 2 Cellular Bridge Mode
                If Features.HasEthernet2CellularBridgeMode Then

                    'Request the bridged unit IP and subnet
                    ReceiveData = .SendCommand("AT%I79?" & vbCrLf, CShort(MyConnectionInfo.ConnectionType), True, 200)
                    If ReceiveData.Contains("OK") Then
                        CleanResponse(ReceiveData, True)
                        ' Subnets is scoped to this If block, so the same name can be declared
                        ' again for the %I102 read.
                        Dim Subnets() As String = Split(Trim(ReceiveData), " ")
                        If Trim(ReceiveData).Length > 0 Then

                            'Conversion required for 600 series firmware bug (removal required post update)
                            validation.ConverttoDottedIP(Subnets(0))

                            'Validate IP Address of the current active IPV4 Connection
                            If validation.ValidateIPConverttoDotted(Trim(Subnets(0))) Then
                                ' If validation fails, UnitEth2IP keeps its previous value. Only a
                                ' reply without "OK" resets it to 0.0.0.0.
                                MyDeviceInfo.UnitEth2IP = Subnets(0)
                            End If
                            ReceiveData = ""
                        End If
                    Else
                        'No Connected Client (Set to 0.0.0.0 on GUI)
                        MyDeviceInfo.UnitEth2IP = "0.0.0.0"
                    End If

                    'Request the bridged client IP and subnet
                    ReceiveData = .SendCommand("AT%I102?" & vbCrLf, CShort(MyConnectionInfo.ConnectionType), True, 200)
                    If ReceiveData.Contains("OK") Then
                        CleanResponse(ReceiveData, True)
                        Dim Subnets() As String = Split(Trim(ReceiveData), " ")
                        If Trim(ReceiveData).Length > 0 Then

                            'Conversion required for 600 series firmware bug (removal required post update)
                            validation.ConverttoDottedIP(Subnets(0))

                            'Validate IP Address of the current active IPV4 Connection
                            If validation.ValidateIPConverttoDotted(Trim(Subnets(0))) Then
                                MyDeviceInfo.Eth2ClientIP = Subnets(0)
                            End If
                            ReceiveData = ""
                        End If
                    Else
                        'No Connected Client (Set to 0.0.0.0 on GUI)
                        MyDeviceInfo.Eth2ClientIP = "0.0.0.0"
                    End If

                End If

                'Request the reported IP address of the connected RUT client for 4000 series devices when in Ethernet 2 Routed Mode
                If Features.HasEthernet2CellularRoutedMode Then

                    'Request the bridged client IP and subnet
                    ReceiveData = .SendCommand("AT%I117?" & vbCrLf, CShort(MyConnectionInfo.ConnectionType), True, 200)
                    If ReceiveData.Contains("OK") Then
                        ' The whole cleaned reply is treated as one address here. It is not split
                        ' on spaces like the other IP replies.
                        CleanResponse(ReceiveData, False)

                        'Conversion required for 600 series firmware bug (removal required post update)
                        validation.ConverttoDottedIP(ReceiveData)

                        'Validate IP Address of the current active IPV4 Connection
                        If validation.ValidateIPConverttoDotted(Trim(ReceiveData)) Then
                            ' A zero address and an address that fails validation both show "Not
                            ' yet available". Neither one aborts the series, but a reply without
                            ' "OK" does.
                            If ReceiveData = "0.0.0.0" Then
                                MyDeviceInfo.Ethernet2CellularBridgeIPAddress = "Not yet available"
                            Else
                                MyDeviceInfo.Ethernet2CellularBridgeIPAddress = ReceiveData
                            End If
                        Else
                            'Ensure validation error does not throw fatal error with update/equipment upgrade
                            MyDeviceInfo.Ethernet2CellularBridgeIPAddress = "Not yet available"
                        End If
                    Else
                        Throw New IRISDataReceivedException
                    End If

                End If

                'Request Polling Status successful
                ReceiveData = .SendCommand("AT%i23?" & vbCrLf, CShort(MyConnectionInfo.ConnectionType), True, 200)
                If ReceiveData.Contains("OK") Then
                    CleanResponse(ReceiveData, True)
                    If Trim(ReceiveData).Length > 0 Then
                        MyDeviceInfo.PollStat = CShort(ReceiveData)
                        ReceiveData = ""
                    End If
                Else
                    MyDeviceInfo.PollStat = -1
                    ReceiveData = ""
                End If

                'DHCP SERVER
                Try

                    'In reading DHCP server from the router this changed to %i22 and appropriate parsing
                    ReceiveData = .SendCommand("AT%i22?" & vbCrLf, CShort(MyConnectionInfo.ConnectionType), True, 200)

                    'Remove any bad Data
                    ReceiveData = validation.RemoveBadData(ReceiveData, True)

                    If InStr(ReceiveData, "OK") > 0 Then

                        ReceiveData = validation.RemoveBadData(Trim(ReceiveData), True)
                        Dim splitString() As String = Split(Trim(ReceiveData), " ")

                        ' With any other token count the three DHCP fields are left unchanged.
                        If splitString.Length = 4 Then

                            ' Four tokens with no "OK" in the last one resets all three fields to
                            ' 0.0.0.0.
                            If splitString(3).Contains("OK") Then

                                'Conversion required for 600 series firmware bug (removal required post update)
                                validation.ConverttoDottedIP(splitString(0))

                                'Validate IP Address, subnet and gateway of the current active IPV4 APN
                                If validation.ValidateIPConverttoDotted(Trim(splitString(0))) Then
                                    'DHCP Centre variables
                                    DHCPIP = splitString(0)
                                End If

                                'Conversion required for 600 series firmware bug (removal required post update)
                                validation.ConverttoDottedIP(splitString(1))

                                ' Each field is validated on its own, so a bad subnet does not
                                ' stop a valid gateway from being stored.
                                If validation.ValidateIPConverttoDotted(Trim(splitString(1))) Then
                                    'DHCP Centre variables
                                    DHCPSubnet = splitString(1)
                                End If

                                'Conversion required for 600 series firmware bug (removal required post update)
                                validation.ConverttoDottedIP(splitString(2))

                                If validation.ValidateIPConverttoDotted(Trim(splitString(2))) Then
                                    'DHCP Centre variables
                                    DHCPGateway = splitString(2)
                                End If

                            Else
                                'Set to default values
                                DHCPIP = "0.0.0.0"
                                DHCPSubnet = "0.0.0.0"
                                DHCPGateway = "0.0.0.0"
                            End If
                        End If
                        ReceiveData = ""
                    End If

                Catch ex As Exception
                    ReceiveData = ""
                End Try

                'Wifi Settings
                Try

                    ' Wi-Fi addressing is only read when the DHCP option is selected on the form.
                    ' Otherwise the stored Wi-Fi values are left untouched.
                    If RadioButtonWifiDHCP.Checked Then


                        ReceiveData = .SendCommand("AT%i70?" & vbCrLf, CShort(MyConnectionInfo.ConnectionType), True, 200)
                        'Remove any bad Data
                        ReceiveData = validation.RemoveBadData(ReceiveData, True)

                        If InStr(ReceiveData, "OK") > 0 Then

                            ReceiveData = validation.RemoveBadData(Trim(ReceiveData), True)
                            Dim splitString() As String = Split(Trim(ReceiveData), " ")

                            ' Same four-token layout as the %i22 DHCP reply. Any other count
                            ' leaves the stored values unchanged.
                            If splitString.Length = 4 Then

                                If splitString(3).Contains("OK") Then

                                    'Conversion required for 600 series firmware bug (removal required post update)
                                    validation.ConverttoDottedIP(splitString(0))

                                    'Validate IP Address, subnet and gateway of the current active IPV4 APN
                                    If validation.ValidateIPConverttoDotted(Trim(splitString(0))) Then
                                        MyDeviceInfo.WiFiUnitIP = splitString(0)
                                    End If

                                    'Conversion required for 600 series firmware bug (removal required post update)
                                    validation.ConverttoDottedIP(splitString(1))

                                    If validation.ValidateIPConverttoDotted(Trim(splitString(1))) Then
                                        MyDeviceInfo.WiFiSubnetMask = splitString(1)
                                    End If

                                    'Conversion required for 600 series firmware bug (removal required post update)
                                    validation.ConverttoDottedIP(splitString(2))

                                    If validation.ValidateIPConverttoDotted(Trim(splitString(2))) Then
                                        MyDeviceInfo.WiFiGatewayIP = splitString(2)
                                    End If

                                Else
                                    'Set to default values
                                    MyDeviceInfo.WiFiUnitIP = "0.0.0.0"
                                    MyDeviceInfo.WiFiSubnetMask = "0.0.0.0"
                                    MyDeviceInfo.WiFiGatewayIP = "0.0.0.0"
                                End If
                            End If

                        Else

                            ' The empty handler below catches this, so a missing "OK" only skips
                            ' the Wi-Fi address read. Exceptions of any other type still reach the
                            ' outer handler.
                            Throw New IRISDataReceivedException
                        End If

                    End If

                Catch ex As IRISDataReceivedException

                End Try

                'Wifi Router in AP Mode Connection Status
                ReceiveData = .SendCommand("AT%w2?" & vbCrLf, CShort(MyConnectionInfo.ConnectionType), True, 200)
                If ReceiveData.Contains("OK") Then
                    CleanResponse(ReceiveData, True)
                    If Trim(ReceiveData).Length > 0 Then
                        ' The link counts as connected only when the reply equals 1. Any other
                        ' number gives False.
                        MyDeviceInfo.WifiConnected = CInt(ReceiveData) = 1
                        ReceiveData = ""

                    End If
                Else
                    MyDeviceInfo.WifiConnected = False
                    ReceiveData = ""
                End If

                'Wifi Router in AP Mode RSSI values
                ReceiveData = .SendCommand("AT%w6?" & vbCrLf, CShort(MyConnectionInfo.ConnectionType), True, 200)
                If ReceiveData.Contains("OK") Then
                    CleanResponse(ReceiveData, True)
                    If Trim(ReceiveData).Length > 0 Then
                        ' -1 marks the RSSI as unavailable, so a real reading of -1 cannot be told
                        ' apart from no reply.
                        MyDeviceInfo.WifiSignal = CShort(CInt(ReceiveData))
                        ReceiveData = ""
                    End If
                Else
                    MyDeviceInfo.WifiSignal = -1
                    ReceiveData = ""
                End If

            End With

        Catch ex As Exception

            'Don't log errors raised as a consequence of dropping the background worker
            If (BackgroundWorker.CancellationPending<>True) Then
                ' Exceptions are logged only when no cancellation is pending on BackgroundWorker.
                ' Errors that happen while the worker is being stopped are dropped silently.
                log.ErrorLogging(ex, "")
            End If


        End Try

    End Sub

End Class
