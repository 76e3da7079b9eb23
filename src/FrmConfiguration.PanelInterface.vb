Partial Public Class FrmConfiguration
    Inherits Form

#Region "Panel Interface Methods"

    ''' <summary>
    ''' Fills the panel interface tab from MyDeviceInfo. Each group is enabled only where the same
    ''' Features gate lets RefreshPanelInterfaceData read it. The value lists are built on the first
    ''' call only. PanelInterfaceFormChanged recognises the events raised here by this method's name.
    ''' </summary>
    Private Sub DisplayPanelInterfaceInformation()
        Try
            ' The keys are the codes the unit stores, the strings are the labels shown. Lists that
            ' mean the same on several ports are shared, each combo getting its own BindingSource.
            If Me.ComboBoxRingCadence.Items.Count = 0 Then
                Dim countries As New Dictionary(Of Integer, String)
                countries.Add(0, "UK")
                countries.Add(1, "Europe")
                countries.Add(2, "USA")
                Me.ComboBoxRingCadence.DataSource = New BindingSource(countries, Nothing)
                Me.ComboBoxDialTone.DataSource = New BindingSource(countries, Nothing)

                Dim routing As New Dictionary(Of Integer, String)
                routing.Add(0, "IP Network")
                routing.Add(1, "PSTN Line")
                routing.Add(2, "IP then PSTN")
                Me.ComboBoxDialPortRouting.DataSource = New BindingSource(routing, Nothing)

                ' The texts "IRIS API", "Disabled" and "HHL" are the ones the same-protocol rule of
                ' PanelInterfaceFormChanged compares.
                Dim serial1 As New Dictionary(Of Integer, String)
                serial1.Add(ClsDiallerFeatures.SERIAL_1_MODE_IRIS_API, "IRIS API")
                serial1.Add(ClsDiallerFeatures.SERIAL_1_MODE_DSC_INFRANET, "DSC Infranet")
                If Features.SupportsFirePanelProtocolsOnSerialOne Then
                    serial1.Add(ClsDiallerFeatures.SERIAL_1_MODE_HHL_FIRE, "HHL Fire")
                    serial1.Add(ClsDiallerFeatures.SERIAL_1_MODE_NOTIFIER, "Notifier")
                End If
                serial1.Add(ClsDiallerFeatures.SERIAL_1_MODE_ESPA, "ESPA")
                serial1.Add(ClsDiallerFeatures.SERIAL_1_MODE_HHL, "HHL")
                serial1.Add(ClsDiallerFeatures.SERIAL_1_MODE_HHL_PLUS, "HHL Plus")
                If Features.HasFullDteDceMode Then
                    serial1.Add(ClsDiallerFeatures.SERIAL_1_MODE_FULL_DCE, "Full DCE")
                    serial1.Add(ClsDiallerFeatures.SERIAL_1_MODE_FULL_DTE, "Full DTE")
                End If
                serial1.Add(ClsDiallerFeatures.SERIAL_1_MODE_GE_ATS, "GE ATS")
                If Features.HasProtec Then serial1.Add(ClsDiallerFeatures.SERIAL_1_MODE_PROTEC, "Protec")
                If Features.HasEblTalk Then serial1.Add(ClsDiallerFeatures.SERIAL_1_MODE_EBLTALK, "EBLTalk")
                If Features.HasCtec Then serial1.Add(ClsDiallerFeatures.SERIAL_1_MODE_CTEC, "CTEC")
                If Features.SupportsSerialPortsDisabled Then serial1.Add(ClsDiallerFeatures.SERIAL_1_MODE_DISABLED, "Disabled")
                Me.ComboBoxSerial1EmulationMode.DataSource = New BindingSource(serial1, Nothing)

                Dim serial2 As New Dictionary(Of Integer, String)
                serial2.Add(ClsDiallerFeatures.SERIAL_2_MODE_IRIS_API, "IRIS API")
                serial2.Add(ClsDiallerFeatures.SERIAL_2_MODE_DSC_INFRANET, "DSC Infranet")
                serial2.Add(ClsDiallerFeatures.SERIAL_2_MODE_ESPA, "ESPA")
                serial2.Add(ClsDiallerFeatures.SERIAL_2_MODE_HHL, "HHL")
                serial2.Add(ClsDiallerFeatures.SERIAL_2_MODE_HHL_PLUS, "HHL Plus")
                serial2.Add(ClsDiallerFeatures.SERIAL_2_MODE_HHL_FIRE, "HHL Fire")
                serial2.Add(ClsDiallerFeatures.SERIAL_2_MODE_NOTIFIER, "Notifier")
                If Features.HasProtec Then serial2.Add(ClsDiallerFeatures.SERIAL_2_MODE_PROTEC, "Protec")
                If Features.HasEblTalk Then serial2.Add(ClsDiallerFeatures.SERIAL_2_MODE_EBLTALK, "EBLTalk")
                If Features.HasCtec Then serial2.Add(ClsDiallerFeatures.SERIAL_2_MODE_CTEC, "CTEC")
                If Features.SupportsSerialPortsDisabled Then serial2.Add(ClsDiallerFeatures.SERIAL_2_MODE_DISABLED, "Disabled")
                Me.ComboBoxSerial2EmulationMode.DataSource = New BindingSource(serial2, Nothing)

                Dim com As New Dictionary(Of Integer, String)
                com.Add(ClsDiallerFeatures.SERIAL_COM_MODE_IRIS_API, "IRIS API")
                com.Add(ClsDiallerFeatures.SERIAL_COM_MODE_EATON_ION, "Eaton ION")
                com.Add(ClsDiallerFeatures.SERIAL_COM_MODE_TEXECOM, "Texecom")
                If Features.SupportsSerialPortsDisabled Then com.Add(ClsDiallerFeatures.SERIAL_COM_MODE_DISABLED, "Disabled")
                Me.ComboBoxComEmulationMode.DataSource = New BindingSource(com, Nothing)

                ' The baud key is the rate itself. 1200 is offered on RS232 port 2 only where the
                ' unit supports it there.
                Dim baud As New Dictionary(Of Integer, String)
                Dim baud2 As New Dictionary(Of Integer, String)
                For Each rate As Integer In New Integer() {1200, 2400, 4800, 9600, 19200, 38400, 57600, 115200}
                    baud.Add(rate, rate.ToString)
                    If rate <> 1200 OrElse Features.HasSerial2Baud1200 Then baud2.Add(rate, rate.ToString)
                Next
                Me.ComboBoxComBaud.DataSource = New BindingSource(baud, Nothing)
                Me.ComboBoxSerial1Baud.DataSource = New BindingSource(baud, Nothing)
                Me.ComboBoxSerial2Baud.DataSource = New BindingSource(baud2, Nothing)

                ' Codes 0 to 3 of the parity and word length pairs that Refresh and Update map.
                Dim parity As New Dictionary(Of Integer, String)
                parity.Add(0, "8N1")
                parity.Add(1, "7E1")
                parity.Add(2, "8E1")
                parity.Add(3, "8O1")
                Me.ComboBoxComParity.DataSource = New BindingSource(parity, Nothing)
                Me.ComboBoxSerial1Parity.DataSource = New BindingSource(parity, Nothing)
                Me.ComboBoxSerial2Parity.DataSource = New BindingSource(parity, Nothing)

                Dim onOff As New Dictionary(Of Integer, String)
                onOff.Add(0, "Disabled")
                onOff.Add(1, "Enabled")
                Me.ComboBoxSerial1EspaSiaMode.DataSource = New BindingSource(onOff, Nothing)
                Me.ComboBoxSerial2EspaSiaMode.DataSource = New BindingSource(onOff, Nothing)
                Me.ComboBoxEsmiSiaMode.DataSource = New BindingSource(onOff, Nothing)

                Dim extra As New Dictionary(Of Integer, String)
                extra.Add(0, "Disabled")
                extra.Add(EXTRA_FEATURES_EN54_21, "EN54-21 Fire")
                Me.ComboBoxExtraFeatures.DataSource = New BindingSource(extra, Nothing)

                ' PanelInterfaceFormChanged enables the Galaxy settings for mode 2 and the ESMI
                ' settings for mode 12.
                Dim rs485 As New Dictionary(Of Integer, String)
                rs485.Add(0, "Disabled")
                rs485.Add(2, "Galaxy")
                If Features.HasEsmi Then rs485.Add(12, "ESMI")
                Me.ComboBoxRS485PortMode.DataSource = New BindingSource(rs485, Nothing)

                Dim galaxy As New Dictionary(Of Integer, String)
                galaxy.Add(0, "Ethernet Module")
                galaxy.Add(1, "Telecom Module")
                Me.ComboBoxGalaxyEmulationMode.DataSource = New BindingSource(galaxy, Nothing)

                ' PanelInterfaceFormChanged enables the DC-09 receiver settings for mode 3.
                Dim eth2 As New Dictionary(Of Integer, String)
                eth2.Add(0, "None")
                If Features.SupportsVanderbiltSpcPanel Then eth2.Add(1, "Vanderbilt SPC")
                If Features.SupportsDc09Receiver Then eth2.Add(3, "DC-09 Receiver")
                Me.ComboBoxEthernet2PanelMode.DataSource = New BindingSource(eth2, Nothing)

                ' The same codes as the DC-09 transmitter's encryption.
                Dim dc09Encryption As New Dictionary(Of Integer, String)
                dc09Encryption.Add(0, "None")
                dc09Encryption.Add(1, "128 bit")
                dc09Encryption.Add(2, "192 bit")
                dc09Encryption.Add(3, "256 bit")
                Me.ComboBoxDc09Encryption.DataSource = New BindingSource(dc09Encryption, Nothing)
            End If

            ' Dial port
            Me.GroupBoxDialPort.Enabled = Features.HasDialPort
            Me.CheckBoxMonitorDialCable.Checked = MyDeviceInfo.DialTamperMonitor
            Me.CheckBoxReportDialPollFail.Checked = MyDeviceInfo.DialReportPollFail
            Me.CheckBoxEnableRingtone.Checked = MyDeviceInfo.DialEnableRingtone
            Me.ComboBoxRingCadence.SelectedValue = MyDeviceInfo.DialRingCadence
            Me.ComboBoxDialPortRouting.SelectedValue = MyDeviceInfo.DialPortRouting
            Me.LabelDialTone.Enabled = Features.IsTouchNG
            Me.ComboBoxDialTone.Enabled = Features.IsTouchNG
            Me.ComboBoxDialTone.SelectedValue = MyDeviceInfo.DialPortDialTone

            ' Settings shared by the serial ports
            Me.GroupBoxSerialInterface.Enabled = Features.HasComPort OrElse Features.HasRS232Port1 OrElse Features.HasRS232Port2
            Me.CheckBoxMonitorSerialCable.Checked = MyDeviceInfo.SerialTamperMonitor
            Me.CheckBoxReportSerialPollFail.Checked = MyDeviceInfo.SerialReportPollFail

            ' COM port: the mode is read on TouchNG devices only.
            Me.GroupBoxCom.Enabled = Features.HasComPort
            Me.LabelComEmulationMode.Enabled = Features.IsTouchNG
            Me.ComboBoxComEmulationMode.Enabled = Features.IsTouchNG
            Me.ComboBoxComEmulationMode.SelectedValue = MyDeviceInfo.ComPortEmulationMode
            Me.ComboBoxComBaud.SelectedValue = MyDeviceInfo.ComPortBaud
            Me.ComboBoxComParity.SelectedValue = MyDeviceInfo.ComPortParity

            ' RS232 ports. The ESPA and EBLTalk settings are kept equal on both ports.
            Me.GroupBoxRS2321.Enabled = Features.HasRS232Port1
            Me.ComboBoxSerial1EmulationMode.SelectedValue = MyDeviceInfo.RS232Port1EmulationMode
            Me.ComboBoxSerial1Baud.SelectedValue = MyDeviceInfo.RS232Port1Baud
            Me.ComboBoxSerial1Parity.SelectedValue = MyDeviceInfo.RS232Port1Parity
            Me.GroupBoxRS2322.Enabled = Features.HasRS232Port2
            Me.ComboBoxSerial2EmulationMode.SelectedValue = MyDeviceInfo.RS232Port2EmulationMode
            Me.ComboBoxSerial2Baud.SelectedValue = MyDeviceInfo.RS232Port2Baud
            Me.ComboBoxSerial2Parity.SelectedValue = MyDeviceInfo.RS232Port2Parity
            Me.ComboBoxSerial1EspaSiaMode.SelectedValue = MyDeviceInfo.EspaSiaMode
            Me.ComboBoxSerial2EspaSiaMode.SelectedValue = MyDeviceInfo.EspaSiaMode
            Me.CheckBoxEspaTefModeSerial1.Checked = CBool(MyDeviceInfo.EspaTefMode)
            Me.CheckBoxEspaTefModeSerial2.Checked = CBool(MyDeviceInfo.EspaTefMode)
            Me.CheckBoxEblTalkSwapModeSerial1.Checked = CBool(MyDeviceInfo.EBLTalkSwapMode)
            Me.CheckBoxEblTalkSwapModeSerial2.Checked = CBool(MyDeviceInfo.EBLTalkSwapMode)

            ' RS485 port
            Me.GroupBoxRS485Interface.Enabled = Features.HasRS485Port
            Me.ComboBoxRS485PortMode.SelectedValue = MyDeviceInfo.RS485PortMode
            Me.TextBoxGalaxySystemID.Text = MyDeviceInfo.RS485SystemID
            Me.ComboBoxGalaxyEmulationMode.SelectedValue = MyDeviceInfo.RS485EmulationMode
            Me.ComboBoxEsmiSiaMode.SelectedValue = MyDeviceInfo.EsmiSiaMode

            ' Ethernet 2: with panel-specific modes the unit holds the panel mode as a remote access
            ' mode, otherwise as an emulation mode.
            Me.GroupBoxPanelEthernet2.Enabled = Features.HasEthernet2 AndAlso Features.HasEthernet2Emulations
            Me.GroupBoxDc09Receiver.Enabled = Features.SupportsDc09Receiver
            Dim panelMode As Integer = 0
            If Features.SupportsPanelSpecificEth2Modes Then
                If MyDeviceInfo.Ethernet2RemoteAccess = ClsDiallerFeatures.ETH2_REMOTE_ACCESS_VANDERBILT_SPC Then panelMode = 1
                If MyDeviceInfo.Ethernet2RemoteAccess = ClsDiallerFeatures.ETH2_REMOTE_ACCESS_DC09_RECEIVER Then panelMode = 3
            Else
                If MyDeviceInfo.Ethernet2EmulationMode = ClsDiallerFeatures.ETH2_EMULATION_MODE_VANDERBILT_SPC Then panelMode = 1
                If MyDeviceInfo.Ethernet2EmulationMode = ClsDiallerFeatures.ETH2_EMULATION_MODE_DC09_RECEIVER Then panelMode = 3
            End If
            Me.ComboBoxEthernet2PanelMode.SelectedValue = panelMode
            Me.ComboBoxDc09Encryption.SelectedValue = MyDeviceInfo.Ethernet2Dc09Encryption
            Me.TextBoxDc09EncryptionKey.Text = MyDeviceInfo.Ethernet2Dc09EncryptionKey

            ' The polling period is split as DisplayDc09TxInformation splits its periods.
            Dim Seconds, Minutes, Hours, Days As Integer
            Seconds = MyDeviceInfo.Ethernet2Dc09PollingPeriod Mod 60
            Me.TextBoxDc09PollingPeriodSeconds.Text = Seconds.ToString
            Minutes = ((MyDeviceInfo.Ethernet2Dc09PollingPeriod - Seconds) / 60) Mod 60
            Me.TextBoxDc09PollingPeriodMinutes.Text = Minutes.ToString
            Hours = ((MyDeviceInfo.Ethernet2Dc09PollingPeriod - Minutes * 60 - Seconds) / 3600) Mod 24
            Me.TextBoxDc09PollingPeriodHours.Text = Hours.ToString
            Days = (MyDeviceInfo.Ethernet2Dc09PollingPeriod - Hours * 3600 - Minutes * 60 - Seconds) / 86400
            Me.TextBoxDc09PollingPeriodDays.Text = Days.ToString
            Me.TextBoxDc09IpPort.Text = MyDeviceInfo.Ethernet2Dc09IpPort

            ' Extra features: the tamper input is read on TouchNG devices only.
            Me.GroupBoxExtraFeatures.Enabled = Features.HasExtraFeatures
            Me.ComboBoxExtraFeatures.SelectedValue = MyDeviceInfo.ExtraFeatures
            Me.CheckBoxTamperInput.Enabled = Features.IsTouchNG
            Me.CheckBoxTamperInput.Checked = MyDeviceInfo.TamperInput
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Copies the tab's controls into the DesiredDeviceInfo members that UpdatePanelInterfaceData
    ''' sends. Returns False for a value the unit cannot take. A change that ends a serial link sets
    ''' ActionRequiresDisconnect, and returns False when the user cancels it.
    ''' </summary>
    Private Function ValidatePanelInterfaceData() As Boolean
        Try
            With DesiredDeviceInfo
                .DialTamperMonitor = CheckBoxMonitorDialCable.Checked
                .DialReportPollFail = CheckBoxReportDialPollFail.Checked
                .DialEnableRingtone = CheckBoxEnableRingtone.Checked
                .DialRingCadence = ComboBoxRingCadence.SelectedValue
                .DialPortRouting = ComboBoxDialPortRouting.SelectedValue
                .DialPortDialTone = ComboBoxDialTone.SelectedValue

                .SerialTamperMonitor = CheckBoxMonitorSerialCable.Checked
                .SerialReportPollFail = CheckBoxReportSerialPollFail.Checked
                .ComPortEmulationMode = ComboBoxComEmulationMode.SelectedValue
                .ComPortBaud = ComboBoxComBaud.SelectedValue
                .ComPortParity = ComboBoxComParity.SelectedValue
                .RS232Port1EmulationMode = ComboBoxSerial1EmulationMode.SelectedValue
                .RS232Port1Baud = ComboBoxSerial1Baud.SelectedValue
                .RS232Port1Parity = ComboBoxSerial1Parity.SelectedValue
                .RS232Port2EmulationMode = ComboBoxSerial2EmulationMode.SelectedValue
                .RS232Port2Baud = ComboBoxSerial2Baud.SelectedValue
                .RS232Port2Parity = ComboBoxSerial2Parity.SelectedValue
                .EspaSiaMode = ComboBoxSerial1EspaSiaMode.SelectedValue
                ' Sent through Convert.ToInt32, so stored as 1 or 0 rather than the -1 of True.
                .EspaTefMode = Convert.ToInt32(CheckBoxEspaTefModeSerial1.Checked)
                .EBLTalkSwapMode = Convert.ToInt32(CheckBoxEblTalkSwapModeSerial1.Checked)

                ' The rule PanelInterfaceFormChanged applies while the ports are chosen.
                Dim mode1 As String = ComboBoxSerial1EmulationMode.Text
                Dim mode2 As String = ComboBoxSerial2EmulationMode.Text
                If Features.HasRS232Port1 AndAlso Features.HasRS232Port2 AndAlso
                        ((mode1 = mode2 AndAlso mode2 <> "IRIS API" AndAlso mode2 <> "Disabled") OrElse
                        (mode1.Contains("HHL") AndAlso mode2.Contains("HHL"))) Then
                    MsgBox("Cannot have the same protocol on both interfaces.")
                    Return False
                End If

                .RS485PortMode = ComboBoxRS485PortMode.SelectedValue
                .RS485EmulationMode = ComboBoxGalaxyEmulationMode.SelectedValue
                .EsmiSiaMode = ComboBoxEsmiSiaMode.SelectedValue
                ' The system ID is sent between single quotes.
                .RS485SystemID = TextBoxGalaxySystemID.Text
                If .RS485SystemID.Contains("'") OrElse .RS485SystemID.Contains("""") Then
                    MsgBox("The System ID cannot contain quotes.")
                    Return False
                End If

                ' The panel mode goes to the emulation mode, and also to the remote access mode where
                ' the unit has panel-specific modes. Leaving a panel mode returns Ethernet 2 to the
                ' Ethernet 1 bridge. Eth2IPMode belongs to the Communications tab and is kept.
                .Eth2IPMode = MyDeviceInfo.Eth2IPMode
                .Ethernet2RemoteAccess = MyDeviceInfo.Ethernet2RemoteAccess
                Select Case ComboBoxEthernet2PanelMode.SelectedValue
                    Case 1
                        .Ethernet2EmulationMode = ClsDiallerFeatures.ETH2_EMULATION_MODE_VANDERBILT_SPC
                        If Features.SupportsPanelSpecificEth2Modes Then .Ethernet2RemoteAccess = ClsDiallerFeatures.ETH2_REMOTE_ACCESS_VANDERBILT_SPC
                    Case 3
                        .Ethernet2EmulationMode = ClsDiallerFeatures.ETH2_EMULATION_MODE_DC09_RECEIVER
                        If Features.SupportsPanelSpecificEth2Modes Then .Ethernet2RemoteAccess = ClsDiallerFeatures.ETH2_REMOTE_ACCESS_DC09_RECEIVER
                    Case Else
                        .Ethernet2EmulationMode = ClsDiallerFeatures.ETH2_EMULATION_MODE_NONE
                        If .Ethernet2RemoteAccess = ClsDiallerFeatures.ETH2_REMOTE_ACCESS_VANDERBILT_SPC OrElse .Ethernet2RemoteAccess = ClsDiallerFeatures.ETH2_REMOTE_ACCESS_DC09_RECEIVER Then
                            .Ethernet2RemoteAccess = ClsDiallerFeatures.ETH2_REMOTE_ACCESS_ETH1_BRIDGE
                        End If
                End Select

                ' The DC-09 receiver values are always sent, but checked only when the receiver is
                ' the chosen mode, since their boxes cannot be edited otherwise. A non-numeric box
                ' throws and the Catch returns False.
                .Ethernet2Dc09Encryption = ComboBoxDc09Encryption.SelectedValue
                .Ethernet2Dc09EncryptionKey = TextBoxDc09EncryptionKey.Text
                .Ethernet2Dc09PollingPeriod = CInt(TextBoxDc09PollingPeriodSeconds.Text) + (CInt(TextBoxDc09PollingPeriodMinutes.Text) * 60) + (CInt(TextBoxDc09PollingPeriodHours.Text) * 60 * 60) + (CInt(TextBoxDc09PollingPeriodDays.Text) * 60 * 60 * 24)
                .Ethernet2Dc09IpPort = CInt(TextBoxDc09IpPort.Text)
                If ComboBoxEthernet2PanelMode.SelectedValue = 3 Then
                    ' 32, 48 or 64 hex characters for 128, 192 or 256 bits; none for no encryption.
                    Dim KeyLength As Integer = 0
                    If .Ethernet2Dc09Encryption > 0 Then KeyLength = 16 * (.Ethernet2Dc09Encryption + 1)
                    If Not IsHex(.Ethernet2Dc09EncryptionKey) OrElse .Ethernet2Dc09EncryptionKey.Length <> KeyLength Then
                        MsgBox("Invalid key - should be " & KeyLength.ToString & " hex characters.")
                        Return False
                    End If
                    ' The 45 day limit of the DC-09 transmitter's polling periods.
                    If .Ethernet2Dc09PollingPeriod > 3888000 Then
                        MsgBox("Maximum polling period allowed is 45 days.")
                        Return False
                    End If
                    If .Ethernet2Dc09IpPort < 1 OrElse .Ethernet2Dc09IpPort > 65535 Then
                        MsgBox("Invalid data detected. Port must be from 1 to 65535.")
                        Return False
                    End If
                End If

                .ExtraFeatures = ComboBoxExtraFeatures.SelectedValue
                .TamperInput = CheckBoxTamperInput.Checked

                ' Over a serial link the toolbox talks through a port in IRIS API mode. Changing that
                ' port's mode, baud or parity ends the link, so the window closes after the update.
                If MyConnectionInfo.ConnectionType = ClsGeneral.ConnectionType.Serial AndAlso
                        ((MyDeviceInfo.RS232Port1EmulationMode = ClsDiallerFeatures.SERIAL_1_MODE_IRIS_API AndAlso (.RS232Port1EmulationMode <> MyDeviceInfo.RS232Port1EmulationMode OrElse .RS232Port1Baud <> MyDeviceInfo.RS232Port1Baud OrElse .RS232Port1Parity <> MyDeviceInfo.RS232Port1Parity)) OrElse
                        (MyDeviceInfo.RS232Port2EmulationMode = ClsDiallerFeatures.SERIAL_2_MODE_IRIS_API AndAlso (.RS232Port2EmulationMode <> MyDeviceInfo.RS232Port2EmulationMode OrElse .RS232Port2Baud <> MyDeviceInfo.RS232Port2Baud OrElse .RS232Port2Parity <> MyDeviceInfo.RS232Port2Parity)) OrElse
                        (MyDeviceInfo.ComPortEmulationMode = ClsDiallerFeatures.SERIAL_COM_MODE_IRIS_API AndAlso (.ComPortEmulationMode <> MyDeviceInfo.ComPortEmulationMode OrElse .ComPortBaud <> MyDeviceInfo.ComPortBaud OrElse .ComPortParity <> MyDeviceInfo.ComPortParity))) Then
                    ActionRequiresDisconnect = True
                    If MsgBox("This change ends the connection to the terminal and closes this window. Continue?", vbOKCancel, "Update Information") <> vbOK Then
                        Return False
                    End If
                End If
            End With
            Return True
        Catch ex As Exception
            log.ErrorLogging(ex, "")
            Return False
        End Try
    End Function

    ''' <summary>
    ''' Reads what DisplayPanelInterfaceStatus shows: the tamper state (-1 when it cannot be read)
    ''' and the Incert 2+/3 mode that allows its reset. Runs on every status poll of this tab. As in
    ''' RefreshConnectionStatus, an "OK" with no value leaves the previous value in place.
    ''' </summary>
    Private Sub RefreshPanelInterfaceStatus()
        Try
            With comms
                If Features.HasExtraFeatures Then
                    'Request tamper state
                    ReceiveData = .SendCommand("AT%T7?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        CleanResponse(ReceiveData, True)
                        If Trim(ReceiveData).Length > 0 Then MyDeviceInfo.TamperStat = CInt(ReceiveData)
                    Else
                        MyDeviceInfo.TamperStat = -1
                    End If
                Else
                    MyDeviceInfo.TamperStat = -1
                End If

                If Features.IsTouchNG Then
                    'Request Incert 2+/3 mode, written by the Alarms tab
                    ReceiveData = .SendCommand("AT%I93?" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
                    If ReceiveData.Contains("OK") Then
                        CleanResponse(ReceiveData, True)
                        If Trim(ReceiveData).Length > 0 Then MyDeviceInfo.Incert23Mode = CBool(ReceiveData)
                    End If
                End If
            End With
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Fills the DC-09 receiver key with random hex of the chosen encryption's length, or empties
    ''' it for no encryption.
    ''' </summary>
    Private Sub ButtonDc09CreateKey_Click(sender As Object, e As EventArgs) Handles ButtonDc09CreateKey.Click
        Try
            ' 16, 24 or 32 bytes give 32, 48 or 64 hex characters.
            Dim key(-1) As Byte
            If ComboBoxDc09Encryption.SelectedValue > 0 Then ReDim key(8 * ComboBoxDc09Encryption.SelectedValue + 7)
            Using rng As System.Security.Cryptography.RandomNumberGenerator = System.Security.Cryptography.RandomNumberGenerator.Create()
                rng.GetBytes(key)
            End Using
            TextBoxDc09EncryptionKey.Text = BitConverter.ToString(key).Replace("-", "")
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    ''' <summary>
    ''' Clears the unit's tamper state by writing 0 to it, then reads and shows the new status.
    ''' </summary>
    Private Sub ButtonTamperReset_Click(sender As Object, e As EventArgs) Handles ButtonTamperReset.Click
        Try
            ReceiveData = comms.SendCommand("AT%T7=0" & vbCrLf, MyConnectionInfo.ConnectionType, True, 200)
            If ReceiveData.Contains("OK") Then
                RefreshPanelInterfaceStatus()
                DisplayPanelInterfaceStatus()
            End If
        Catch ex As Exception
            log.ErrorLogging(ex, "")
        End Try
    End Sub

    Private Sub ButtonRefreshPanelInterface_Click(sender As Object, e As EventArgs) Handles ButtonRefreshPanelInterface.Click
        RefreshPage()
    End Sub

#End Region

End Class
