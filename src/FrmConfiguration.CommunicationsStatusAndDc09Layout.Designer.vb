Partial Class FrmConfiguration
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponentPart3()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FrmConfiguration))
        Me.LabelAlarmTxProtocol.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelAlarmTxProtocol.Location = New System.Drawing.Point(7, 25)
        Me.LabelAlarmTxProtocol.Name = "LabelAlarmTxProtocol"
        Me.LabelAlarmTxProtocol.Size = New System.Drawing.Size(172, 15)
        Me.LabelAlarmTxProtocol.TabIndex = 50
        Me.LabelAlarmTxProtocol.Text = "Alarm Transmission Protocol"
        '
        'TextBoxAccountName
        '
        Me.TextBoxAccountName.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxAccountName.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxAccountName.Location = New System.Drawing.Point(6, 89)
        Me.TextBoxAccountName.MaxLength = 32
        Me.TextBoxAccountName.Name = "TextBoxAccountName"
        Me.TextBoxAccountName.Size = New System.Drawing.Size(202, 21)
        Me.TextBoxAccountName.TabIndex = 0
        '
        'TextBoxIrisArcIP
        '
        Me.TextBoxIrisArcIP.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxIrisArcIP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxIrisArcIP.Location = New System.Drawing.Point(6, 135)
        Me.TextBoxIrisArcIP.Name = "TextBoxIrisArcIP"
        Me.TextBoxIrisArcIP.Size = New System.Drawing.Size(202, 21)
        Me.TextBoxIrisArcIP.TabIndex = 1
        '
        'LabelIrisArcIP
        '
        Me.LabelIrisArcIP.AutoSize = True
        Me.LabelIrisArcIP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelIrisArcIP.ForeColor = System.Drawing.Color.Black
        Me.LabelIrisArcIP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelIrisArcIP.Location = New System.Drawing.Point(6, 116)
        Me.LabelIrisArcIP.Name = "LabelIrisArcIP"
        Me.LabelIrisArcIP.Size = New System.Drawing.Size(173, 15)
        Me.LabelIrisArcIP.TabIndex = 2
        Me.LabelIrisArcIP.Text = "Monitoring Center IP Address"
        '
        'GroupBoxWifiInformation
        '
        Me.GroupBoxWifiInformation.Controls.Add(Me.ProgressBarWifiSignal)
        Me.GroupBoxWifiInformation.Controls.Add(Me.LabelWifiSigStrength)
        Me.GroupBoxWifiInformation.Controls.Add(Me.RadioButtonWiFiManual)
        Me.GroupBoxWifiInformation.Controls.Add(Me.TextBoxWiFiMacAddress)
        Me.GroupBoxWifiInformation.Controls.Add(Me.RadioButtonWifiDHCP)
        Me.GroupBoxWifiInformation.Controls.Add(Me.Label61)
        Me.GroupBoxWifiInformation.Controls.Add(Me.TextBoxWiFiGateway)
        Me.GroupBoxWifiInformation.Controls.Add(Me.Label54)
        Me.GroupBoxWifiInformation.Controls.Add(Me.TextBoxWiFiSubnet)
        Me.GroupBoxWifiInformation.Controls.Add(Me.Label50)
        Me.GroupBoxWifiInformation.Controls.Add(Me.TextBoxWiFiIp)
        Me.GroupBoxWifiInformation.Controls.Add(Me.Label48)
        Me.GroupBoxWifiInformation.Controls.Add(Me.TextBoxWiFiKey)
        Me.GroupBoxWifiInformation.Controls.Add(Me.Label46)
        Me.GroupBoxWifiInformation.Controls.Add(Me.Label45)
        Me.GroupBoxWifiInformation.Controls.Add(Me.TextBoxWifiSSID)
        Me.GroupBoxWifiInformation.Controls.Add(Me.NeroBarWifiSignalStrength)
        Me.GroupBoxWifiInformation.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxWifiInformation.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxWifiInformation.Location = New System.Drawing.Point(498, 4)
        Me.GroupBoxWifiInformation.Name = "GroupBoxWifiInformation"
        Me.GroupBoxWifiInformation.Size = New System.Drawing.Size(189, 453)
        Me.GroupBoxWifiInformation.TabIndex = 7
        Me.GroupBoxWifiInformation.TabStop = False
        Me.GroupBoxWifiInformation.Text = "WiFi Information"
        '
        'ProgressBarWifiSignal
        '
        Me.ProgressBarWifiSignal.Cursor = System.Windows.Forms.Cursors.Default
        Me.ProgressBarWifiSignal.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ProgressBarWifiSignal.Location = New System.Drawing.Point(5, 360)
        Me.ProgressBarWifiSignal.Maximum = 80
        Me.ProgressBarWifiSignal.Name = "ProgressBarWifiSignal"
        Me.ProgressBarWifiSignal.Size = New System.Drawing.Size(178, 20)
        Me.ProgressBarWifiSignal.Step = 1
        Me.ProgressBarWifiSignal.TabIndex = 53
        Me.ProgressBarWifiSignal.Visible = False
        '
        'LabelWifiSigStrength
        '
        Me.LabelWifiSigStrength.AutoSize = True
        Me.LabelWifiSigStrength.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWifiSigStrength.ForeColor = System.Drawing.Color.Black
        Me.LabelWifiSigStrength.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelWifiSigStrength.Location = New System.Drawing.Point(5, 343)
        Me.LabelWifiSigStrength.Name = "LabelWifiSigStrength"
        Me.LabelWifiSigStrength.Size = New System.Drawing.Size(62, 15)
        Me.LabelWifiSigStrength.TabIndex = 53
        Me.LabelWifiSigStrength.Text = "Signal Str"
        '
        'RadioButtonWiFiManual
        '
        Me.RadioButtonWiFiManual.AutoSize = True
        Me.RadioButtonWiFiManual.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.RadioButtonWiFiManual.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonWiFiManual.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButtonWiFiManual.Location = New System.Drawing.Point(85, 270)
        Me.RadioButtonWiFiManual.Name = "RadioButtonWiFiManual"
        Me.RadioButtonWiFiManual.Size = New System.Drawing.Size(98, 19)
        Me.RadioButtonWiFiManual.TabIndex = 7
        Me.RadioButtonWiFiManual.Text = "Manual Entry"
        Me.RadioButtonWiFiManual.UseVisualStyleBackColor = True
        '
        'TextBoxWiFiMacAddress
        '
        Me.TextBoxWiFiMacAddress.BackColor = System.Drawing.SystemColors.InactiveBorder
        Me.TextBoxWiFiMacAddress.Enabled = False
        Me.TextBoxWiFiMacAddress.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxWiFiMacAddress.ForeColor = System.Drawing.Color.Black
        Me.TextBoxWiFiMacAddress.Location = New System.Drawing.Point(5, 313)
        Me.TextBoxWiFiMacAddress.Name = "TextBoxWiFiMacAddress"
        Me.TextBoxWiFiMacAddress.ReadOnly = True
        Me.TextBoxWiFiMacAddress.Size = New System.Drawing.Size(178, 21)
        Me.TextBoxWiFiMacAddress.TabIndex = 5
        '
        'RadioButtonWifiDHCP
        '
        Me.RadioButtonWifiDHCP.AutoSize = True
        Me.RadioButtonWifiDHCP.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.RadioButtonWifiDHCP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.RadioButtonWifiDHCP.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonWifiDHCP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButtonWifiDHCP.Location = New System.Drawing.Point(6, 270)
        Me.RadioButtonWifiDHCP.Name = "RadioButtonWifiDHCP"
        Me.RadioButtonWifiDHCP.Size = New System.Drawing.Size(57, 19)
        Me.RadioButtonWifiDHCP.TabIndex = 6
        Me.RadioButtonWifiDHCP.Text = "DHCP"
        Me.RadioButtonWifiDHCP.UseVisualStyleBackColor = True
        '
        'Label61
        '
        Me.Label61.AutoSize = True
        Me.Label61.BackColor = System.Drawing.Color.Transparent
        Me.Label61.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label61.ForeColor = System.Drawing.Color.Black
        Me.Label61.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label61.Location = New System.Drawing.Point(5, 296)
        Me.Label61.Name = "Label61"
        Me.Label61.Size = New System.Drawing.Size(84, 15)
        Me.Label61.TabIndex = 49
        Me.Label61.Text = "MAC Address"
        '
        'TextBoxWiFiGateway
        '
        Me.TextBoxWiFiGateway.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxWiFiGateway.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxWiFiGateway.Location = New System.Drawing.Point(5, 239)
        Me.TextBoxWiFiGateway.Name = "TextBoxWiFiGateway"
        Me.TextBoxWiFiGateway.Size = New System.Drawing.Size(178, 21)
        Me.TextBoxWiFiGateway.TabIndex = 4
        '
        'Label54
        '
        Me.Label54.AutoSize = True
        Me.Label54.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label54.ForeColor = System.Drawing.Color.Black
        Me.Label54.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label54.Location = New System.Drawing.Point(6, 222)
        Me.Label54.Name = "Label54"
        Me.Label54.Size = New System.Drawing.Size(56, 15)
        Me.Label54.TabIndex = 49
        Me.Label54.Text = "Gateway"
        '
        'TextBoxWiFiSubnet
        '
        Me.TextBoxWiFiSubnet.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxWiFiSubnet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxWiFiSubnet.Location = New System.Drawing.Point(5, 189)
        Me.TextBoxWiFiSubnet.Name = "TextBoxWiFiSubnet"
        Me.TextBoxWiFiSubnet.Size = New System.Drawing.Size(178, 21)
        Me.TextBoxWiFiSubnet.TabIndex = 3
        '
        'Label50
        '
        Me.Label50.AutoSize = True
        Me.Label50.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label50.ForeColor = System.Drawing.Color.Black
        Me.Label50.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label50.Location = New System.Drawing.Point(6, 172)
        Me.Label50.Name = "Label50"
        Me.Label50.Size = New System.Drawing.Size(81, 15)
        Me.Label50.TabIndex = 49
        Me.Label50.Text = "Subnet Mask"
        '
        'TextBoxWiFiIp
        '
        Me.TextBoxWiFiIp.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxWiFiIp.Cursor = System.Windows.Forms.Cursors.IBeam
        Me.TextBoxWiFiIp.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxWiFiIp.ImeMode = System.Windows.Forms.ImeMode.[On]
        Me.TextBoxWiFiIp.Location = New System.Drawing.Point(5, 140)
        Me.TextBoxWiFiIp.Name = "TextBoxWiFiIp"
        Me.TextBoxWiFiIp.Size = New System.Drawing.Size(178, 21)
        Me.TextBoxWiFiIp.TabIndex = 2
        '
        'Label48
        '
        Me.Label48.AutoSize = True
        Me.Label48.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label48.ForeColor = System.Drawing.Color.Black
        Me.Label48.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label48.Location = New System.Drawing.Point(6, 123)
        Me.Label48.Name = "Label48"
        Me.Label48.Size = New System.Drawing.Size(69, 15)
        Me.Label48.TabIndex = 49
        Me.Label48.Text = "IP Address"
        '
        'TextBoxWiFiKey
        '
        Me.TextBoxWiFiKey.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxWiFiKey.Location = New System.Drawing.Point(5, 92)
        Me.TextBoxWiFiKey.Name = "TextBoxWiFiKey"
        Me.TextBoxWiFiKey.Size = New System.Drawing.Size(179, 21)
        Me.TextBoxWiFiKey.TabIndex = 1
        '
        'Label46
        '
        Me.Label46.AutoSize = True
        Me.Label46.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label46.ForeColor = System.Drawing.Color.Black
        Me.Label46.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label46.Location = New System.Drawing.Point(6, 75)
        Me.Label46.Name = "Label46"
        Me.Label46.Size = New System.Drawing.Size(91, 15)
        Me.Label46.TabIndex = 31
        Me.Label46.Text = "Encryption Key"
        '
        'Label45
        '
        Me.Label45.AutoSize = True
        Me.Label45.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label45.ForeColor = System.Drawing.Color.Black
        Me.Label45.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label45.Location = New System.Drawing.Point(6, 25)
        Me.Label45.Name = "Label45"
        Me.Label45.Size = New System.Drawing.Size(34, 15)
        Me.Label45.TabIndex = 30
        Me.Label45.Text = "SSID"
        '
        'TextBoxWifiSSID
        '
        Me.TextBoxWifiSSID.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxWifiSSID.Location = New System.Drawing.Point(5, 42)
        Me.TextBoxWifiSSID.Name = "TextBoxWifiSSID"
        Me.TextBoxWifiSSID.Size = New System.Drawing.Size(179, 21)
        Me.TextBoxWifiSSID.TabIndex = 0
        '
        'GroupBoxISDNInformation
        '
        Me.GroupBoxISDNInformation.Controls.Add(Me.ComboBoxISDNMode)
        Me.GroupBoxISDNInformation.Controls.Add(Me.Label12)
        Me.GroupBoxISDNInformation.Controls.Add(Me.TextBoxISDNMSNTelephone)
        Me.GroupBoxISDNInformation.Controls.Add(Me.Label11)
        Me.GroupBoxISDNInformation.Font = New System.Drawing.Font("Arial", 10.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBoxISDNInformation.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxISDNInformation.Location = New System.Drawing.Point(28, 631)
        Me.GroupBoxISDNInformation.Name = "GroupBoxISDNInformation"
        Me.GroupBoxISDNInformation.Size = New System.Drawing.Size(189, 96)
        Me.GroupBoxISDNInformation.TabIndex = 6
        Me.GroupBoxISDNInformation.TabStop = False
        Me.GroupBoxISDNInformation.Text = "ISDN Information"
        Me.GroupBoxISDNInformation.Visible = False
        '
        'ComboBoxISDNMode
        '
        Me.ComboBoxISDNMode.AllowDrop = True
        Me.ComboBoxISDNMode.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ComboBoxISDNMode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ComboBoxISDNMode.Items.AddRange(New Object() {"Point to Multipoint", "Point to Point"})
        Me.ComboBoxISDNMode.Location = New System.Drawing.Point(3, 31)
        Me.ComboBoxISDNMode.Name = "ComboBoxISDNMode"
        Me.ComboBoxISDNMode.Size = New System.Drawing.Size(181, 23)
        Me.ComboBoxISDNMode.TabIndex = 0
        Me.ComboBoxISDNMode.Text = "Point to Multipoint"
        '
        'Label12
        '
        Me.Label12.AutoSize = True
        Me.Label12.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label12.ForeColor = System.Drawing.Color.Black
        Me.Label12.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label12.Location = New System.Drawing.Point(3, 53)
        Me.Label12.Name = "Label12"
        Me.Label12.Size = New System.Drawing.Size(142, 15)
        Me.Label12.TabIndex = 2
        Me.Label12.Text = "MSN Telephone Number"
        '
        'TextBoxISDNMSNTelephone
        '
        Me.TextBoxISDNMSNTelephone.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxISDNMSNTelephone.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxISDNMSNTelephone.Location = New System.Drawing.Point(3, 70)
        Me.TextBoxISDNMSNTelephone.Name = "TextBoxISDNMSNTelephone"
        Me.TextBoxISDNMSNTelephone.Size = New System.Drawing.Size(181, 21)
        Me.TextBoxISDNMSNTelephone.TabIndex = 1
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label11.ForeColor = System.Drawing.Color.Black
        Me.Label11.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label11.Location = New System.Drawing.Point(3, 16)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(63, 15)
        Me.Label11.TabIndex = 0
        Me.Label11.Text = "Operation"
        '
        'GroupBoxGPRSInformation
        '
        Me.GroupBoxGPRSInformation.Controls.Add(Me.RadioButtonEsim)
        Me.GroupBoxGPRSInformation.Controls.Add(Me.RadioButtonPlasticSim)
        Me.GroupBoxGPRSInformation.Controls.Add(Me.Label15)
        Me.GroupBoxGPRSInformation.Controls.Add(Me.Label17)
        Me.GroupBoxGPRSInformation.Controls.Add(Me.TextBoxGPRSUser)
        Me.GroupBoxGPRSInformation.Controls.Add(Me.Label18)
        Me.GroupBoxGPRSInformation.Controls.Add(Me.TextBoxGPRSPassword)
        Me.GroupBoxGPRSInformation.Controls.Add(Me.TextBoxGPRSAPN)
        Me.GroupBoxGPRSInformation.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxGPRSInformation.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxGPRSInformation.Location = New System.Drawing.Point(303, 4)
        Me.GroupBoxGPRSInformation.Name = "GroupBoxGPRSInformation"
        Me.GroupBoxGPRSInformation.Size = New System.Drawing.Size(189, 159)
        Me.GroupBoxGPRSInformation.TabIndex = 4
        Me.GroupBoxGPRSInformation.TabStop = False
        Me.GroupBoxGPRSInformation.Text = "Cellular Information"
        '
        'RadioButtonEsim
        '
        Me.RadioButtonEsim.AutoSize = True
        Me.RadioButtonEsim.Enabled = False
        Me.RadioButtonEsim.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.RadioButtonEsim.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonEsim.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButtonEsim.Location = New System.Drawing.Point(103, 23)
        Me.RadioButtonEsim.Name = "RadioButtonEsim"
        Me.RadioButtonEsim.Size = New System.Drawing.Size(53, 19)
        Me.RadioButtonEsim.TabIndex = 1
        Me.RadioButtonEsim.Text = "eSIM"
        Me.RadioButtonEsim.UseVisualStyleBackColor = True
        '
        'RadioButtonPlasticSim
        '
        Me.RadioButtonPlasticSim.AutoSize = True
        Me.RadioButtonPlasticSim.Checked = True
        Me.RadioButtonPlasticSim.Enabled = False
        Me.RadioButtonPlasticSim.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.RadioButtonPlasticSim.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonPlasticSim.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.RadioButtonPlasticSim.Location = New System.Drawing.Point(6, 23)
        Me.RadioButtonPlasticSim.Name = "RadioButtonPlasticSim"
        Me.RadioButtonPlasticSim.Size = New System.Drawing.Size(88, 19)
        Me.RadioButtonPlasticSim.TabIndex = 0
        Me.RadioButtonPlasticSim.TabStop = True
        Me.RadioButtonPlasticSim.Text = "Plastic SIM"
        Me.RadioButtonPlasticSim.UseVisualStyleBackColor = True
        '
        'Label15
        '
        Me.Label15.AutoSize = True
        Me.Label15.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label15.ForeColor = System.Drawing.Color.Black
        Me.Label15.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label15.Location = New System.Drawing.Point(6, 82)
        Me.Label15.Name = "Label15"
        Me.Label15.Size = New System.Drawing.Size(48, 15)
        Me.Label15.TabIndex = 0
        Me.Label15.Text = "User ID"
        '
        'Label17
        '
        Me.Label17.AutoSize = True
        Me.Label17.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label17.ForeColor = System.Drawing.Color.Black
        Me.Label17.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label17.Location = New System.Drawing.Point(6, 120)
        Me.Label17.Name = "Label17"
        Me.Label17.Size = New System.Drawing.Size(65, 15)
        Me.Label17.TabIndex = 2
        Me.Label17.Text = "Password"
        '
        'TextBoxGPRSUser
        '
        Me.TextBoxGPRSUser.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxGPRSUser.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxGPRSUser.Location = New System.Drawing.Point(6, 97)
        Me.TextBoxGPRSUser.Name = "TextBoxGPRSUser"
        Me.TextBoxGPRSUser.Size = New System.Drawing.Size(179, 21)
        Me.TextBoxGPRSUser.TabIndex = 3
        '
        'Label18
        '
        Me.Label18.AutoSize = True
        Me.Label18.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label18.ForeColor = System.Drawing.Color.Black
        Me.Label18.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label18.Location = New System.Drawing.Point(6, 45)
        Me.Label18.Name = "Label18"
        Me.Label18.Size = New System.Drawing.Size(153, 15)
        Me.Label18.TabIndex = 4
        Me.Label18.Text = "Access Point Name (APN)"
        '
        'TextBoxGPRSPassword
        '
        Me.TextBoxGPRSPassword.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxGPRSPassword.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxGPRSPassword.Location = New System.Drawing.Point(6, 135)
        Me.TextBoxGPRSPassword.Name = "TextBoxGPRSPassword"
        Me.TextBoxGPRSPassword.Size = New System.Drawing.Size(179, 21)
        Me.TextBoxGPRSPassword.TabIndex = 4
        '
        'TextBoxGPRSAPN
        '
        Me.TextBoxGPRSAPN.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxGPRSAPN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxGPRSAPN.Location = New System.Drawing.Point(6, 60)
        Me.TextBoxGPRSAPN.Name = "TextBoxGPRSAPN"
        Me.TextBoxGPRSAPN.Size = New System.Drawing.Size(179, 21)
        Me.TextBoxGPRSAPN.TabIndex = 2
        '
        'GroupBoxStatus
        '
        Me.GroupBoxStatus.Controls.Add(Me.Label22)
        Me.GroupBoxStatus.Controls.Add(Me.Label13)
        Me.GroupBoxStatus.Controls.Add(Me.LabelPSTN)
        Me.GroupBoxStatus.Controls.Add(Me.LabelDialPort)
        Me.GroupBoxStatus.Controls.Add(Me.ImageEthStat)
        Me.GroupBoxStatus.Controls.Add(Me.LabelWiFi)
        Me.GroupBoxStatus.Controls.Add(Me.ImagePollStat)
        Me.GroupBoxStatus.Controls.Add(Me.LabelEthernet)
        Me.GroupBoxStatus.Controls.Add(Me.ImageGPRSStat)
        Me.GroupBoxStatus.Controls.Add(Me.ImageDialStat)
        Me.GroupBoxStatus.Controls.Add(Me.Label7)
        Me.GroupBoxStatus.Controls.Add(Me.ImagePSTNStat)
        Me.GroupBoxStatus.Controls.Add(Me.ImageWiFiStat)
        Me.GroupBoxStatus.Controls.Add(Me.LabelGPRS)
        Me.GroupBoxStatus.Controls.Add(Me.LabelPolling)
        Me.GroupBoxStatus.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxStatus.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxStatus.Location = New System.Drawing.Point(691, 169)
        Me.GroupBoxStatus.Name = "GroupBoxStatus"
        Me.GroupBoxStatus.Size = New System.Drawing.Size(204, 288)
        Me.GroupBoxStatus.TabIndex = 9
        Me.GroupBoxStatus.TabStop = False
        Me.GroupBoxStatus.Text = "Current Status"
        '
        'Label22
        '
        Me.Label22.AutoSize = True
        Me.Label22.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label22.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label22.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label22.Location = New System.Drawing.Point(3, 209)
        Me.Label22.Name = "Label22"
        Me.Label22.Size = New System.Drawing.Size(45, 15)
        Me.Label22.TabIndex = 27
        Me.Label22.Text = "Polling"
        Me.Label22.Visible = False
        '
        'Label13
        '
        Me.Label13.AutoSize = True
        Me.Label13.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label13.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label13.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label13.Location = New System.Drawing.Point(6, 64)
        Me.Label13.Name = "Label13"
        Me.Label13.Size = New System.Drawing.Size(55, 15)
        Me.Label13.TabIndex = 6
        Me.Label13.Text = "Network"
        '
        'LabelPSTN
        '
        Me.LabelPSTN.AutoSize = True
        Me.LabelPSTN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelPSTN.ForeColor = System.Drawing.Color.Black
        Me.LabelPSTN.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelPSTN.Location = New System.Drawing.Point(39, 179)
        Me.LabelPSTN.Name = "LabelPSTN"
        Me.LabelPSTN.Size = New System.Drawing.Size(38, 15)
        Me.LabelPSTN.TabIndex = 10
        Me.LabelPSTN.Text = "PSTN"
        '
        'LabelDialPort
        '
        Me.LabelDialPort.AutoSize = True
        Me.LabelDialPort.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelDialPort.ForeColor = System.Drawing.Color.Black
        Me.LabelDialPort.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDialPort.Location = New System.Drawing.Point(39, 40)
        Me.LabelDialPort.Name = "LabelDialPort"
        Me.LabelDialPort.Size = New System.Drawing.Size(106, 15)
        Me.LabelDialPort.TabIndex = 7
        Me.LabelDialPort.Text = "Alarm Port (Fault)"
        '
        'ImageEthStat
        '
        Me.ImageEthStat.BackgroundImage = CType(resources.GetObject("ImageEthStat.BackgroundImage"), System.Drawing.Image)
        Me.ImageEthStat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ImageEthStat.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ImageEthStat.InitialImage = Nothing
        Me.ImageEthStat.Location = New System.Drawing.Point(6, 143)
        Me.ImageEthStat.Name = "ImageEthStat"
        Me.ImageEthStat.Size = New System.Drawing.Size(30, 25)
        Me.ImageEthStat.TabIndex = 20
        Me.ImageEthStat.TabStop = False
        '
        'LabelWiFi
        '
        Me.LabelWiFi.AutoSize = True
        Me.LabelWiFi.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelWiFi.ForeColor = System.Drawing.Color.Black
        Me.LabelWiFi.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelWiFi.Location = New System.Drawing.Point(39, 86)
        Me.LabelWiFi.Name = "LabelWiFi"
        Me.LabelWiFi.Size = New System.Drawing.Size(31, 15)
        Me.LabelWiFi.TabIndex = 9
        Me.LabelWiFi.Text = "WiFi"
        '
        'ImagePollStat
        '
        Me.ImagePollStat.BackgroundImage = CType(resources.GetObject("ImagePollStat.BackgroundImage"), System.Drawing.Image)
        Me.ImagePollStat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ImagePollStat.ErrorImage = Nothing
        Me.ImagePollStat.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ImagePollStat.InitialImage = Nothing
        Me.ImagePollStat.Location = New System.Drawing.Point(3, 226)
        Me.ImagePollStat.Name = "ImagePollStat"
        Me.ImagePollStat.Size = New System.Drawing.Size(30, 25)
        Me.ImagePollStat.TabIndex = 26
        Me.ImagePollStat.TabStop = False
        Me.ImagePollStat.Visible = False
        '
        'LabelEthernet
        '
        Me.LabelEthernet.AutoSize = True
        Me.LabelEthernet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEthernet.ForeColor = System.Drawing.Color.Black
        Me.LabelEthernet.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelEthernet.Location = New System.Drawing.Point(39, 148)
        Me.LabelEthernet.Name = "LabelEthernet"
        Me.LabelEthernet.Size = New System.Drawing.Size(55, 15)
        Me.LabelEthernet.TabIndex = 8
        Me.LabelEthernet.Text = "Ethernet"
        '
        'ImageGPRSStat
        '
        Me.ImageGPRSStat.BackgroundImage = CType(resources.GetObject("ImageGPRSStat.BackgroundImage"), System.Drawing.Image)
        Me.ImageGPRSStat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ImageGPRSStat.ErrorImage = Nothing
        Me.ImageGPRSStat.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ImageGPRSStat.InitialImage = Nothing
        Me.ImageGPRSStat.Location = New System.Drawing.Point(6, 112)
        Me.ImageGPRSStat.Name = "ImageGPRSStat"
        Me.ImageGPRSStat.Size = New System.Drawing.Size(30, 25)
        Me.ImageGPRSStat.TabIndex = 23
        Me.ImageGPRSStat.TabStop = False
        '
        'ImageDialStat
        '
        Me.ImageDialStat.BackgroundImage = CType(resources.GetObject("ImageDialStat.BackgroundImage"), System.Drawing.Image)
        Me.ImageDialStat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ImageDialStat.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ImageDialStat.InitialImage = Nothing
        Me.ImageDialStat.Location = New System.Drawing.Point(6, 36)
        Me.ImageDialStat.Name = "ImageDialStat"
        Me.ImageDialStat.Size = New System.Drawing.Size(30, 25)
        Me.ImageDialStat.TabIndex = 24
        Me.ImageDialStat.TabStop = False
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label7.ForeColor = System.Drawing.SystemColors.ControlText
        Me.Label7.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label7.Location = New System.Drawing.Point(6, 19)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(76, 15)
        Me.Label7.TabIndex = 5
        Me.Label7.Text = "Alarm Panel"
        '
        'ImagePSTNStat
        '
        Me.ImagePSTNStat.BackgroundImage = CType(resources.GetObject("ImagePSTNStat.BackgroundImage"), System.Drawing.Image)
        Me.ImagePSTNStat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ImagePSTNStat.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ImagePSTNStat.InitialImage = Nothing
        Me.ImagePSTNStat.Location = New System.Drawing.Point(6, 174)
        Me.ImagePSTNStat.Name = "ImagePSTNStat"
        Me.ImagePSTNStat.Size = New System.Drawing.Size(30, 25)
        Me.ImagePSTNStat.TabIndex = 22
        Me.ImagePSTNStat.TabStop = False
        '
        'ImageWiFiStat
        '
        Me.ImageWiFiStat.BackgroundImage = CType(resources.GetObject("ImageWiFiStat.BackgroundImage"), System.Drawing.Image)
        Me.ImageWiFiStat.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Center
        Me.ImageWiFiStat.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ImageWiFiStat.InitialImage = Nothing
        Me.ImageWiFiStat.Location = New System.Drawing.Point(6, 81)
        Me.ImageWiFiStat.Name = "ImageWiFiStat"
        Me.ImageWiFiStat.Size = New System.Drawing.Size(30, 25)
        Me.ImageWiFiStat.TabIndex = 21
        Me.ImageWiFiStat.TabStop = False
        '
        'LabelGPRS
        '
        Me.LabelGPRS.AutoSize = True
        Me.LabelGPRS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelGPRS.ForeColor = System.Drawing.Color.Black
        Me.LabelGPRS.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelGPRS.Location = New System.Drawing.Point(39, 117)
        Me.LabelGPRS.Name = "LabelGPRS"
        Me.LabelGPRS.Size = New System.Drawing.Size(50, 15)
        Me.LabelGPRS.TabIndex = 11
        Me.LabelGPRS.Text = "Cellular"
        '
        'LabelPolling
        '
        Me.LabelPolling.AutoSize = True
        Me.LabelPolling.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelPolling.ForeColor = System.Drawing.Color.Black
        Me.LabelPolling.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelPolling.Location = New System.Drawing.Point(33, 229)
        Me.LabelPolling.Name = "LabelPolling"
        Me.LabelPolling.Size = New System.Drawing.Size(67, 15)
        Me.LabelPolling.TabIndex = 25
        Me.LabelPolling.Text = "Not Polling"
        Me.LabelPolling.Visible = False
        '
        'ButtonUpdateCommunications
        '
        Me.ButtonUpdateCommunications.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonUpdateCommunications.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonUpdateCommunications.CausesValidation = False
        Me.ButtonUpdateCommunications.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonUpdateCommunications.FlatAppearance.BorderSize = 0
        Me.ButtonUpdateCommunications.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonUpdateCommunications.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonUpdateCommunications.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ButtonUpdateCommunications.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonUpdateCommunications.Location = New System.Drawing.Point(488, 565)
        Me.ButtonUpdateCommunications.Name = "ButtonUpdateCommunications"
        Me.ButtonUpdateCommunications.Size = New System.Drawing.Size(220, 25)
        Me.ButtonUpdateCommunications.TabIndex = 9
        Me.ButtonUpdateCommunications.Text = "Update Connected Terminal"
        Me.ButtonUpdateCommunications.UseVisualStyleBackColor = False
        '
        'ButtonRefreshCommunications
        '
        Me.ButtonRefreshCommunications.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonRefreshCommunications.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonRefreshCommunications.CausesValidation = False
        Me.ButtonRefreshCommunications.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonRefreshCommunications.FlatAppearance.BorderSize = 0
        Me.ButtonRefreshCommunications.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonRefreshCommunications.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRefreshCommunications.ForeColor = System.Drawing.Color.White
        Me.ButtonRefreshCommunications.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonRefreshCommunications.Location = New System.Drawing.Point(252, 565)
        Me.ButtonRefreshCommunications.Name = "ButtonRefreshCommunications"
        Me.ButtonRefreshCommunications.Size = New System.Drawing.Size(220, 25)
        Me.ButtonRefreshCommunications.TabIndex = 0
        Me.ButtonRefreshCommunications.Text = "Refresh from Connected Terminal"
        Me.ButtonRefreshCommunications.UseVisualStyleBackColor = False
        '
        'ProgressBarCommunications
        '
        Me.ProgressBarCommunications.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ProgressBarCommunications.Location = New System.Drawing.Point(128, 596)
        Me.ProgressBarCommunications.MarqueeAnimationSpeed = 10000
        Me.ProgressBarCommunications.Name = "ProgressBarCommunications"
        Me.ProgressBarCommunications.Size = New System.Drawing.Size(710, 25)
        Me.ProgressBarCommunications.Step = 7
        Me.ProgressBarCommunications.TabIndex = 43
        Me.ProgressBarCommunications.Visible = False
        '
        'TabPageDc09Transmission
        '
        Me.TabPageDc09Transmission.Controls.Add(Me.GroupBoxTerminal)
        Me.TabPageDc09Transmission.Controls.Add(Me.GroupBoxConnectionReporting)
        Me.TabPageDc09Transmission.Controls.Add(Me.GroupBoxDc09TxPolling)
        Me.TabPageDc09Transmission.Controls.Add(Me.GroupBoxDc09TxReceivers)
        Me.TabPageDc09Transmission.Controls.Add(Me.ButtonUpdateDc09TxInterface)
        Me.TabPageDc09Transmission.Controls.Add(Me.ButtonRefreshDc09TxInterface)
        Me.TabPageDc09Transmission.Controls.Add(Me.ProgressBarDc09TxInterface)
        Me.TabPageDc09Transmission.ForeColor = System.Drawing.Color.SlateBlue
        Me.TabPageDc09Transmission.Location = New System.Drawing.Point(4, 24)
        Me.TabPageDc09Transmission.Name = TABNAME_DC09TX
        Me.TabPageDc09Transmission.Size = New System.Drawing.Size(1276, 871)
        Me.TabPageDc09Transmission.TabIndex = 13
        Me.TabPageDc09Transmission.Text = "DC-09 Transmission"
        Me.TabPageDc09Transmission.UseVisualStyleBackColor = True
        '
        'GroupBoxTerminal
        '
        Me.GroupBoxTerminal.Controls.Add(Me.TextBoxDc09TxReceiverNumber)
        Me.GroupBoxTerminal.Controls.Add(Me.LabelDc09TxReceiverNumber)
        Me.GroupBoxTerminal.Controls.Add(Me.TextBoxDc09TxLineNumber)
        Me.GroupBoxTerminal.Controls.Add(Me.LabelDc09TxAccountPrefix)
        Me.GroupBoxTerminal.Controls.Add(Me.ButtonDc09TxCreateKey)
        Me.GroupBoxTerminal.Controls.Add(Me.LabelDc09TxEncryptionKey)
        Me.GroupBoxTerminal.Controls.Add(Me.TextBoxDc09TxEncryptionKey)
        Me.GroupBoxTerminal.Controls.Add(Me.LabelDc09TxEncryption)
        Me.GroupBoxTerminal.Controls.Add(Me.ComboBoxDc09TxEncryption)
        Me.GroupBoxTerminal.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxTerminal.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxTerminal.Location = New System.Drawing.Point(12, 260)
        Me.GroupBoxTerminal.Name = "GroupBoxTerminal"
        Me.GroupBoxTerminal.Size = New System.Drawing.Size(936, 92)
        Me.GroupBoxTerminal.TabIndex = 135
        Me.GroupBoxTerminal.TabStop = False
        Me.GroupBoxTerminal.Text = "Terminal"
        '
        'TextBoxDc09TxReceiverNumber
        '
        Me.TextBoxDc09TxReceiverNumber.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxDc09TxReceiverNumber.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDc09TxReceiverNumber.Location = New System.Drawing.Point(359, 60)
        Me.TextBoxDc09TxReceiverNumber.MaxLength = 6
        Me.TextBoxDc09TxReceiverNumber.Name = "TextBoxDc09TxReceiverNumber"
        Me.TextBoxDc09TxReceiverNumber.Size = New System.Drawing.Size(86, 21)
        Me.TextBoxDc09TxReceiverNumber.TabIndex = 117
        '
        'LabelDc09TxReceiverNumber
        '
        Me.LabelDc09TxReceiverNumber.AutoSize = True
        Me.LabelDc09TxReceiverNumber.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelDc09TxReceiverNumber.ForeColor = System.Drawing.Color.Black
        Me.LabelDc09TxReceiverNumber.Location = New System.Drawing.Point(245, 63)
        Me.LabelDc09TxReceiverNumber.Name = "LabelDc09TxReceiverNumber"
        Me.LabelDc09TxReceiverNumber.Size = New System.Drawing.Size(105, 15)
        Me.LabelDc09TxReceiverNumber.TabIndex = 116
        Me.LabelDc09TxReceiverNumber.Text = "Receiver Number"
        '
        'TextBoxDc09TxLineNumber
        '
        Me.TextBoxDc09TxLineNumber.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxDc09TxLineNumber.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDc09TxLineNumber.Location = New System.Drawing.Point(114, 60)
        Me.TextBoxDc09TxLineNumber.MaxLength = 6
        Me.TextBoxDc09TxLineNumber.Name = "TextBoxDc09TxLineNumber"
        Me.TextBoxDc09TxLineNumber.Size = New System.Drawing.Size(86, 21)
        Me.TextBoxDc09TxLineNumber.TabIndex = 115
        '
        'LabelDc09TxAccountPrefix
        '
        Me.LabelDc09TxAccountPrefix.AutoSize = True
        Me.LabelDc09TxAccountPrefix.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelDc09TxAccountPrefix.ForeColor = System.Drawing.Color.Black
        Me.LabelDc09TxAccountPrefix.Location = New System.Drawing.Point(11, 63)
        Me.LabelDc09TxAccountPrefix.Name = "LabelDc09TxAccountPrefix"
        Me.LabelDc09TxAccountPrefix.Size = New System.Drawing.Size(91, 15)
        Me.LabelDc09TxAccountPrefix.TabIndex = 114
        Me.LabelDc09TxAccountPrefix.Text = "Account Prefix"
        '
        'ButtonDc09TxCreateKey
        '
        Me.ButtonDc09TxCreateKey.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDc09TxCreateKey.ForeColor = System.Drawing.Color.Black
        Me.ButtonDc09TxCreateKey.Location = New System.Drawing.Point(769, 12)
        Me.ButtonDc09TxCreateKey.Name = "ButtonDc09TxCreateKey"
        Me.ButtonDc09TxCreateKey.Size = New System.Drawing.Size(58, 23)
        Me.ButtonDc09TxCreateKey.TabIndex = 113
        Me.ButtonDc09TxCreateKey.Text = "Create"
        Me.ButtonDc09TxCreateKey.UseVisualStyleBackColor = True
        '
        'LabelDc09TxEncryptionKey
        '
        Me.LabelDc09TxEncryptionKey.AutoSize = True
        Me.LabelDc09TxEncryptionKey.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelDc09TxEncryptionKey.ForeColor = System.Drawing.Color.Black
        Me.LabelDc09TxEncryptionKey.Location = New System.Drawing.Point(227, 20)
        Me.LabelDc09TxEncryptionKey.Name = "LabelDc09TxEncryptionKey"
        Me.LabelDc09TxEncryptionKey.Size = New System.Drawing.Size(28, 15)
        Me.LabelDc09TxEncryptionKey.TabIndex = 112
        Me.LabelDc09TxEncryptionKey.Text = "Key"
        '
        'TextBoxDc09TxEncryptionKey
        '
        Me.TextBoxDc09TxEncryptionKey.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxDc09TxEncryptionKey.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDc09TxEncryptionKey.Location = New System.Drawing.Point(261, 14)
        Me.TextBoxDc09TxEncryptionKey.MaxLength = 64
        Me.TextBoxDc09TxEncryptionKey.Name = "TextBoxDc09TxEncryptionKey"
        Me.TextBoxDc09TxEncryptionKey.Size = New System.Drawing.Size(491, 21)
        Me.TextBoxDc09TxEncryptionKey.TabIndex = 111
        '
        'LabelDc09TxEncryption
        '
        Me.LabelDc09TxEncryption.AutoSize = True
        Me.LabelDc09TxEncryption.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelDc09TxEncryption.ForeColor = System.Drawing.Color.Black
        Me.LabelDc09TxEncryption.Location = New System.Drawing.Point(11, 20)
        Me.LabelDc09TxEncryption.Name = "LabelDc09TxEncryption"
        Me.LabelDc09TxEncryption.Size = New System.Drawing.Size(67, 15)
        Me.LabelDc09TxEncryption.TabIndex = 110
        Me.LabelDc09TxEncryption.Text = "Encryption"
        '
        'ComboBoxDc09TxEncryption
        '
        Me.ComboBoxDc09TxEncryption.DisplayMember = "value"
        Me.ComboBoxDc09TxEncryption.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDc09TxEncryption.FormattingEnabled = True
        Me.ComboBoxDc09TxEncryption.Location = New System.Drawing.Point(97, 12)
        Me.ComboBoxDc09TxEncryption.Name = "ComboBoxDc09TxEncryption"
        Me.ComboBoxDc09TxEncryption.Size = New System.Drawing.Size(103, 26)
        Me.ComboBoxDc09TxEncryption.TabIndex = 109
        Me.ComboBoxDc09TxEncryption.ValueMember = "key"
        '
        'GroupBoxConnectionReporting
        '
        Me.GroupBoxConnectionReporting.Controls.Add(Me.CheckBoxDc09TxCellularBackupStateAlarmEnabled)
        Me.GroupBoxConnectionReporting.Controls.Add(Me.TextBoxDc09TxCellularBackupStateRestoreMessage)
        Me.GroupBoxConnectionReporting.Controls.Add(Me.TextBoxDc09TxCellularBackupStateAlarmMessage)
        Me.GroupBoxConnectionReporting.Controls.Add(Me.LabelDc09TxCellularBackupChannelStateReporting)
        Me.GroupBoxConnectionReporting.Controls.Add(Me.CheckBoxDc09TxIpBackupStateAlarmEnabled)
        Me.GroupBoxConnectionReporting.Controls.Add(Me.CheckBoxDc09TxCellularMainStateAlarmEnabled)
        Me.GroupBoxConnectionReporting.Controls.Add(Me.CheckBoxDc09TxIpMainStateAlarmEnabled)
        Me.GroupBoxConnectionReporting.Controls.Add(Me.TextBoxDc09TxIpBackupStateRestoreMessage)
        Me.GroupBoxConnectionReporting.Controls.Add(Me.TextBoxDc09TxIpBackupStateAlarmMessage)
        Me.GroupBoxConnectionReporting.Controls.Add(Me.LabelDc09TxIpBackupChannelStateReporting)
        Me.GroupBoxConnectionReporting.Controls.Add(Me.TextBoxDc09TxIpMainStateRestoreMessage)
        Me.GroupBoxConnectionReporting.Controls.Add(Me.TextBoxDc09TxCellularMainStateAlarmMessage)
        Me.GroupBoxConnectionReporting.Controls.Add(Me.TextBoxDc09TxCellularMainStateRestoreMessage)
        Me.GroupBoxConnectionReporting.Controls.Add(Me.TextBoxDc09TxIpMainStateAlarmMessage)
        Me.GroupBoxConnectionReporting.Controls.Add(Me.LabelDc09TxRestoreMessage)
        Me.GroupBoxConnectionReporting.Controls.Add(Me.LabelDc09TxAlarmMessage)
        Me.GroupBoxConnectionReporting.Controls.Add(Me.LabelDc09TxCellularMainChannelStateReporting)
        Me.GroupBoxConnectionReporting.Controls.Add(Me.LabelDc09TxIpMainChannelStateReporting)
        Me.GroupBoxConnectionReporting.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxConnectionReporting.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxConnectionReporting.Location = New System.Drawing.Point(12, 355)
        Me.GroupBoxConnectionReporting.Name = "GroupBoxConnectionReporting"
        Me.GroupBoxConnectionReporting.Size = New System.Drawing.Size(936, 187)
        Me.GroupBoxConnectionReporting.TabIndex = 134
        Me.GroupBoxConnectionReporting.TabStop = False
        Me.GroupBoxConnectionReporting.Text = "Receiver connection reporting"
        '
        'CheckBoxDc09TxCellularBackupStateAlarmEnabled
        '
        Me.CheckBoxDc09TxCellularBackupStateAlarmEnabled.AutoSize = True
        Me.CheckBoxDc09TxCellularBackupStateAlarmEnabled.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxDc09TxCellularBackupStateAlarmEnabled.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxDc09TxCellularBackupStateAlarmEnabled.Location = New System.Drawing.Point(630, 140)
        Me.CheckBoxDc09TxCellularBackupStateAlarmEnabled.Name = "CheckBoxDc09TxCellularBackupStateAlarmEnabled"
        Me.CheckBoxDc09TxCellularBackupStateAlarmEnabled.Size = New System.Drawing.Size(126, 19)
        Me.CheckBoxDc09TxCellularBackupStateAlarmEnabled.TabIndex = 144
        Me.CheckBoxDc09TxCellularBackupStateAlarmEnabled.Text = "Message Enabled"
        Me.CheckBoxDc09TxCellularBackupStateAlarmEnabled.UseVisualStyleBackColor = True
        '
        'TextBoxDc09TxCellularBackupStateRestoreMessage
        '
        Me.TextBoxDc09TxCellularBackupStateRestoreMessage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDc09TxCellularBackupStateRestoreMessage.Location = New System.Drawing.Point(367, 138)
        Me.TextBoxDc09TxCellularBackupStateRestoreMessage.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxDc09TxCellularBackupStateRestoreMessage.MaxLength = 64
        Me.TextBoxDc09TxCellularBackupStateRestoreMessage.Name = "TextBoxDc09TxCellularBackupStateRestoreMessage"
        Me.TextBoxDc09TxCellularBackupStateRestoreMessage.Size = New System.Drawing.Size(241, 21)
        Me.TextBoxDc09TxCellularBackupStateRestoreMessage.TabIndex = 143
        '
        'TextBoxDc09TxCellularBackupStateAlarmMessage
        '
        Me.TextBoxDc09TxCellularBackupStateAlarmMessage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDc09TxCellularBackupStateAlarmMessage.Location = New System.Drawing.Point(123, 138)
        Me.TextBoxDc09TxCellularBackupStateAlarmMessage.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxDc09TxCellularBackupStateAlarmMessage.MaxLength = 64
        Me.TextBoxDc09TxCellularBackupStateAlarmMessage.Name = "TextBoxDc09TxCellularBackupStateAlarmMessage"
        Me.TextBoxDc09TxCellularBackupStateAlarmMessage.Size = New System.Drawing.Size(240, 21)
        Me.TextBoxDc09TxCellularBackupStateAlarmMessage.TabIndex = 142
        '
        'LabelDc09TxCellularBackupChannelStateReporting
        '
        Me.LabelDc09TxCellularBackupChannelStateReporting.AutoSize = True
        Me.LabelDc09TxCellularBackupChannelStateReporting.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDc09TxCellularBackupChannelStateReporting.ForeColor = System.Drawing.Color.Black
        Me.LabelDc09TxCellularBackupChannelStateReporting.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDc09TxCellularBackupChannelStateReporting.Location = New System.Drawing.Point(5, 141)
        Me.LabelDc09TxCellularBackupChannelStateReporting.Name = "LabelDc09TxCellularBackupChannelStateReporting"
        Me.LabelDc09TxCellularBackupChannelStateReporting.Size = New System.Drawing.Size(96, 15)
        Me.LabelDc09TxCellularBackupChannelStateReporting.TabIndex = 141
        Me.LabelDc09TxCellularBackupChannelStateReporting.Text = "Cellular Backup"
        '
        'CheckBoxDc09TxIpBackupStateAlarmEnabled
        '
        Me.CheckBoxDc09TxIpBackupStateAlarmEnabled.AutoSize = True
        Me.CheckBoxDc09TxIpBackupStateAlarmEnabled.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxDc09TxIpBackupStateAlarmEnabled.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxDc09TxIpBackupStateAlarmEnabled.Location = New System.Drawing.Point(630, 111)
        Me.CheckBoxDc09TxIpBackupStateAlarmEnabled.Name = "CheckBoxDc09TxIpBackupStateAlarmEnabled"
        Me.CheckBoxDc09TxIpBackupStateAlarmEnabled.Size = New System.Drawing.Size(126, 19)
        Me.CheckBoxDc09TxIpBackupStateAlarmEnabled.TabIndex = 140
        Me.CheckBoxDc09TxIpBackupStateAlarmEnabled.Text = "Message Enabled"
        Me.CheckBoxDc09TxIpBackupStateAlarmEnabled.UseVisualStyleBackColor = True
        '
        'CheckBoxDc09TxCellularMainStateAlarmEnabled
        '
        Me.CheckBoxDc09TxCellularMainStateAlarmEnabled.AutoSize = True
        Me.CheckBoxDc09TxCellularMainStateAlarmEnabled.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxDc09TxCellularMainStateAlarmEnabled.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxDc09TxCellularMainStateAlarmEnabled.Location = New System.Drawing.Point(630, 82)
        Me.CheckBoxDc09TxCellularMainStateAlarmEnabled.Name = "CheckBoxDc09TxCellularMainStateAlarmEnabled"
        Me.CheckBoxDc09TxCellularMainStateAlarmEnabled.Size = New System.Drawing.Size(126, 19)
        Me.CheckBoxDc09TxCellularMainStateAlarmEnabled.TabIndex = 139
        Me.CheckBoxDc09TxCellularMainStateAlarmEnabled.Text = "Message Enabled"
        Me.CheckBoxDc09TxCellularMainStateAlarmEnabled.UseVisualStyleBackColor = True
        '
        'CheckBoxDc09TxIpMainStateAlarmEnabled
        '
        Me.CheckBoxDc09TxIpMainStateAlarmEnabled.AutoSize = True
        Me.CheckBoxDc09TxIpMainStateAlarmEnabled.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxDc09TxIpMainStateAlarmEnabled.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxDc09TxIpMainStateAlarmEnabled.Location = New System.Drawing.Point(630, 53)
        Me.CheckBoxDc09TxIpMainStateAlarmEnabled.Name = "CheckBoxDc09TxIpMainStateAlarmEnabled"
        Me.CheckBoxDc09TxIpMainStateAlarmEnabled.Size = New System.Drawing.Size(126, 19)
        Me.CheckBoxDc09TxIpMainStateAlarmEnabled.TabIndex = 138
        Me.CheckBoxDc09TxIpMainStateAlarmEnabled.Text = "Message Enabled"
        Me.CheckBoxDc09TxIpMainStateAlarmEnabled.UseVisualStyleBackColor = True
        '
        'TextBoxDc09TxIpBackupStateRestoreMessage
        '
        Me.TextBoxDc09TxIpBackupStateRestoreMessage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDc09TxIpBackupStateRestoreMessage.Location = New System.Drawing.Point(367, 109)
        Me.TextBoxDc09TxIpBackupStateRestoreMessage.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxDc09TxIpBackupStateRestoreMessage.MaxLength = 64
        Me.TextBoxDc09TxIpBackupStateRestoreMessage.Name = "TextBoxDc09TxIpBackupStateRestoreMessage"
        Me.TextBoxDc09TxIpBackupStateRestoreMessage.Size = New System.Drawing.Size(241, 21)
        Me.TextBoxDc09TxIpBackupStateRestoreMessage.TabIndex = 137
        '
        'TextBoxDc09TxIpBackupStateAlarmMessage
        '
        Me.TextBoxDc09TxIpBackupStateAlarmMessage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDc09TxIpBackupStateAlarmMessage.Location = New System.Drawing.Point(123, 109)
        Me.TextBoxDc09TxIpBackupStateAlarmMessage.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxDc09TxIpBackupStateAlarmMessage.MaxLength = 64
        Me.TextBoxDc09TxIpBackupStateAlarmMessage.Name = "TextBoxDc09TxIpBackupStateAlarmMessage"
        Me.TextBoxDc09TxIpBackupStateAlarmMessage.Size = New System.Drawing.Size(240, 21)
        Me.TextBoxDc09TxIpBackupStateAlarmMessage.TabIndex = 136
        '
        'LabelDc09TxIpBackupChannelStateReporting
        '
        Me.LabelDc09TxIpBackupChannelStateReporting.AutoSize = True
        Me.LabelDc09TxIpBackupChannelStateReporting.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDc09TxIpBackupChannelStateReporting.ForeColor = System.Drawing.Color.Black
        Me.LabelDc09TxIpBackupChannelStateReporting.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDc09TxIpBackupChannelStateReporting.Location = New System.Drawing.Point(5, 112)
        Me.LabelDc09TxIpBackupChannelStateReporting.Name = "LabelDc09TxIpBackupChannelStateReporting"
        Me.LabelDc09TxIpBackupChannelStateReporting.Size = New System.Drawing.Size(64, 15)
        Me.LabelDc09TxIpBackupChannelStateReporting.TabIndex = 135
        Me.LabelDc09TxIpBackupChannelStateReporting.Text = "IP Backup"
        '
        'TextBoxDc09TxIpMainStateRestoreMessage
        '
        Me.TextBoxDc09TxIpMainStateRestoreMessage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDc09TxIpMainStateRestoreMessage.Location = New System.Drawing.Point(367, 51)
        Me.TextBoxDc09TxIpMainStateRestoreMessage.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxDc09TxIpMainStateRestoreMessage.MaxLength = 64
        Me.TextBoxDc09TxIpMainStateRestoreMessage.Name = "TextBoxDc09TxIpMainStateRestoreMessage"
        Me.TextBoxDc09TxIpMainStateRestoreMessage.Size = New System.Drawing.Size(241, 21)
        Me.TextBoxDc09TxIpMainStateRestoreMessage.TabIndex = 128
        '
        'TextBoxDc09TxCellularMainStateAlarmMessage
        '
        Me.TextBoxDc09TxCellularMainStateAlarmMessage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDc09TxCellularMainStateAlarmMessage.Location = New System.Drawing.Point(123, 80)
        Me.TextBoxDc09TxCellularMainStateAlarmMessage.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxDc09TxCellularMainStateAlarmMessage.MaxLength = 64
        Me.TextBoxDc09TxCellularMainStateAlarmMessage.Name = "TextBoxDc09TxCellularMainStateAlarmMessage"
        Me.TextBoxDc09TxCellularMainStateAlarmMessage.Size = New System.Drawing.Size(240, 21)
        Me.TextBoxDc09TxCellularMainStateAlarmMessage.TabIndex = 129
        '
        'TextBoxDc09TxCellularMainStateRestoreMessage
        '
        Me.TextBoxDc09TxCellularMainStateRestoreMessage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDc09TxCellularMainStateRestoreMessage.Location = New System.Drawing.Point(367, 80)
        Me.TextBoxDc09TxCellularMainStateRestoreMessage.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxDc09TxCellularMainStateRestoreMessage.MaxLength = 64
        Me.TextBoxDc09TxCellularMainStateRestoreMessage.Name = "TextBoxDc09TxCellularMainStateRestoreMessage"
        Me.TextBoxDc09TxCellularMainStateRestoreMessage.Size = New System.Drawing.Size(241, 21)
        Me.TextBoxDc09TxCellularMainStateRestoreMessage.TabIndex = 130
        '
        'TextBoxDc09TxIpMainStateAlarmMessage
        '
        Me.TextBoxDc09TxIpMainStateAlarmMessage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDc09TxIpMainStateAlarmMessage.Location = New System.Drawing.Point(123, 51)
        Me.TextBoxDc09TxIpMainStateAlarmMessage.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxDc09TxIpMainStateAlarmMessage.MaxLength = 64
        Me.TextBoxDc09TxIpMainStateAlarmMessage.Name = "TextBoxDc09TxIpMainStateAlarmMessage"
        Me.TextBoxDc09TxIpMainStateAlarmMessage.Size = New System.Drawing.Size(240, 21)
        Me.TextBoxDc09TxIpMainStateAlarmMessage.TabIndex = 127
        '
        'LabelDc09TxRestoreMessage
        '
        Me.LabelDc09TxRestoreMessage.AutoSize = True
        Me.LabelDc09TxRestoreMessage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDc09TxRestoreMessage.ForeColor = System.Drawing.Color.Black
        Me.LabelDc09TxRestoreMessage.Location = New System.Drawing.Point(367, 27)
        Me.LabelDc09TxRestoreMessage.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelDc09TxRestoreMessage.Name = "LabelDc09TxRestoreMessage"
        Me.LabelDc09TxRestoreMessage.Size = New System.Drawing.Size(108, 15)
        Me.LabelDc09TxRestoreMessage.TabIndex = 134
        Me.LabelDc09TxRestoreMessage.Text = "Restore message"
        '
        'LabelDc09TxAlarmMessage
        '
        Me.LabelDc09TxAlarmMessage.AutoSize = True
        Me.LabelDc09TxAlarmMessage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDc09TxAlarmMessage.ForeColor = System.Drawing.Color.Black
        Me.LabelDc09TxAlarmMessage.Location = New System.Drawing.Point(123, 27)
        Me.LabelDc09TxAlarmMessage.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelDc09TxAlarmMessage.Name = "LabelDc09TxAlarmMessage"
        Me.LabelDc09TxAlarmMessage.Size = New System.Drawing.Size(97, 15)
        Me.LabelDc09TxAlarmMessage.TabIndex = 133
    End Sub
End Class
