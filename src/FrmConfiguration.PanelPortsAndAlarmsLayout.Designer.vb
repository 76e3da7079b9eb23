Partial Class FrmConfiguration
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart5()
        Me.GroupBoxDc09Receiver.Controls.Add(Me.TextBoxDc09PollingPeriodSeconds)
        Me.GroupBoxDc09Receiver.Controls.Add(Me.LabelDc09PollingPeriodMinutes)
        Me.GroupBoxDc09Receiver.Controls.Add(Me.TextBoxDc09PollingPeriodMinutes)
        Me.GroupBoxDc09Receiver.Controls.Add(Me.LabelDc09PollingPeriodHours)
        Me.GroupBoxDc09Receiver.Controls.Add(Me.TextBoxDc09PollingPeriodHours)
        Me.GroupBoxDc09Receiver.Controls.Add(Me.LabelDc09PollingPeriodDays)
        Me.GroupBoxDc09Receiver.Controls.Add(Me.TextBoxDc09PollingPeriodDays)
        Me.GroupBoxDc09Receiver.Controls.Add(Me.LabelDc09PollingPeriod)
        Me.GroupBoxDc09Receiver.Controls.Add(Me.LabelDc09EncyptionKey)
        Me.GroupBoxDc09Receiver.Controls.Add(Me.TextBoxDc09EncryptionKey)
        Me.GroupBoxDc09Receiver.Controls.Add(Me.LabelDc09Encryption)
        Me.GroupBoxDc09Receiver.Controls.Add(Me.ComboBoxDc09Encryption)
        Me.GroupBoxDc09Receiver.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxDc09Receiver.Location = New System.Drawing.Point(148, 13)
        Me.GroupBoxDc09Receiver.Name = "GroupBoxDc09Receiver"
        Me.GroupBoxDc09Receiver.Size = New System.Drawing.Size(693, 122)
        Me.GroupBoxDc09Receiver.TabIndex = 69
        Me.GroupBoxDc09Receiver.TabStop = False
        Me.GroupBoxDc09Receiver.Text = "DC-09 Receiver"
        '
        'TextBoxDc09IpPort
        '
        Me.TextBoxDc09IpPort.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxDc09IpPort.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDc09IpPort.Location = New System.Drawing.Point(386, 92)
        Me.TextBoxDc09IpPort.MaxLength = 5
        Me.TextBoxDc09IpPort.Name = "TextBoxDc09IpPort"
        Me.TextBoxDc09IpPort.Size = New System.Drawing.Size(103, 21)
        Me.TextBoxDc09IpPort.TabIndex = 91
        '
        'LabelDc09IpPort
        '
        Me.LabelDc09IpPort.AutoSize = True
        Me.LabelDc09IpPort.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelDc09IpPort.ForeColor = System.Drawing.Color.Black
        Me.LabelDc09IpPort.Location = New System.Drawing.Point(383, 74)
        Me.LabelDc09IpPort.Name = "LabelDc09IpPort"
        Me.LabelDc09IpPort.Size = New System.Drawing.Size(45, 15)
        Me.LabelDc09IpPort.TabIndex = 99
        Me.LabelDc09IpPort.Text = "IP Port"
        '
        'ButtonDc09CreateKey
        '
        Me.ButtonDc09CreateKey.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonDc09CreateKey.ForeColor = System.Drawing.Color.Black
        Me.ButtonDc09CreateKey.Location = New System.Drawing.Point(629, 47)
        Me.ButtonDc09CreateKey.Name = "ButtonDc09CreateKey"
        Me.ButtonDc09CreateKey.Size = New System.Drawing.Size(58, 23)
        Me.ButtonDc09CreateKey.TabIndex = 98
        Me.ButtonDc09CreateKey.Text = "Create"
        Me.ButtonDc09CreateKey.UseVisualStyleBackColor = True
        '
        'LabelDc09PollingPeriodSeconds
        '
        Me.LabelDc09PollingPeriodSeconds.AutoSize = True
        Me.LabelDc09PollingPeriodSeconds.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelDc09PollingPeriodSeconds.ForeColor = System.Drawing.Color.Black
        Me.LabelDc09PollingPeriodSeconds.Location = New System.Drawing.Point(243, 95)
        Me.LabelDc09PollingPeriodSeconds.Name = "LabelDc09PollingPeriodSeconds"
        Me.LabelDc09PollingPeriodSeconds.Size = New System.Drawing.Size(57, 15)
        Me.LabelDc09PollingPeriodSeconds.TabIndex = 97
        Me.LabelDc09PollingPeriodSeconds.Text = "Seconds"
        '
        'TextBoxDc09PollingPeriodSeconds
        '
        Me.TextBoxDc09PollingPeriodSeconds.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxDc09PollingPeriodSeconds.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDc09PollingPeriodSeconds.Location = New System.Drawing.Point(304, 92)
        Me.TextBoxDc09PollingPeriodSeconds.MaxLength = 2
        Me.TextBoxDc09PollingPeriodSeconds.Name = "TextBoxDc09PollingPeriodSeconds"
        Me.TextBoxDc09PollingPeriodSeconds.Size = New System.Drawing.Size(30, 21)
        Me.TextBoxDc09PollingPeriodSeconds.TabIndex = 96
        '
        'LabelDc09PollingPeriodMinutes
        '
        Me.LabelDc09PollingPeriodMinutes.AutoSize = True
        Me.LabelDc09PollingPeriodMinutes.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelDc09PollingPeriodMinutes.ForeColor = System.Drawing.Color.Black
        Me.LabelDc09PollingPeriodMinutes.Location = New System.Drawing.Point(154, 95)
        Me.LabelDc09PollingPeriodMinutes.Name = "LabelDc09PollingPeriodMinutes"
        Me.LabelDc09PollingPeriodMinutes.Size = New System.Drawing.Size(52, 15)
        Me.LabelDc09PollingPeriodMinutes.TabIndex = 95
        Me.LabelDc09PollingPeriodMinutes.Text = "Minutes"
        '
        'TextBoxDc09PollingPeriodMinutes
        '
        Me.TextBoxDc09PollingPeriodMinutes.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxDc09PollingPeriodMinutes.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDc09PollingPeriodMinutes.Location = New System.Drawing.Point(210, 92)
        Me.TextBoxDc09PollingPeriodMinutes.MaxLength = 2
        Me.TextBoxDc09PollingPeriodMinutes.Name = "TextBoxDc09PollingPeriodMinutes"
        Me.TextBoxDc09PollingPeriodMinutes.Size = New System.Drawing.Size(30, 21)
        Me.TextBoxDc09PollingPeriodMinutes.TabIndex = 94
        '
        'LabelDc09PollingPeriodHours
        '
        Me.LabelDc09PollingPeriodHours.AutoSize = True
        Me.LabelDc09PollingPeriodHours.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelDc09PollingPeriodHours.ForeColor = System.Drawing.Color.Black
        Me.LabelDc09PollingPeriodHours.Location = New System.Drawing.Point(75, 95)
        Me.LabelDc09PollingPeriodHours.Name = "LabelDc09PollingPeriodHours"
        Me.LabelDc09PollingPeriodHours.Size = New System.Drawing.Size(41, 15)
        Me.LabelDc09PollingPeriodHours.TabIndex = 93
        Me.LabelDc09PollingPeriodHours.Text = "Hours"
        '
        'TextBoxDc09PollingPeriodHours
        '
        Me.TextBoxDc09PollingPeriodHours.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxDc09PollingPeriodHours.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDc09PollingPeriodHours.Location = New System.Drawing.Point(120, 92)
        Me.TextBoxDc09PollingPeriodHours.MaxLength = 2
        Me.TextBoxDc09PollingPeriodHours.Name = "TextBoxDc09PollingPeriodHours"
        Me.TextBoxDc09PollingPeriodHours.Size = New System.Drawing.Size(30, 21)
        Me.TextBoxDc09PollingPeriodHours.TabIndex = 92
        '
        'LabelDc09PollingPeriodDays
        '
        Me.LabelDc09PollingPeriodDays.AutoSize = True
        Me.LabelDc09PollingPeriodDays.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelDc09PollingPeriodDays.ForeColor = System.Drawing.Color.Black
        Me.LabelDc09PollingPeriodDays.Location = New System.Drawing.Point(6, 95)
        Me.LabelDc09PollingPeriodDays.Name = "LabelDc09PollingPeriodDays"
        Me.LabelDc09PollingPeriodDays.Size = New System.Drawing.Size(35, 15)
        Me.LabelDc09PollingPeriodDays.TabIndex = 90
        Me.LabelDc09PollingPeriodDays.Text = "Days"
        '
        'TextBoxDc09PollingPeriodDays
        '
        Me.TextBoxDc09PollingPeriodDays.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxDc09PollingPeriodDays.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDc09PollingPeriodDays.Location = New System.Drawing.Point(42, 92)
        Me.TextBoxDc09PollingPeriodDays.MaxLength = 2
        Me.TextBoxDc09PollingPeriodDays.Name = "TextBoxDc09PollingPeriodDays"
        Me.TextBoxDc09PollingPeriodDays.Size = New System.Drawing.Size(30, 21)
        Me.TextBoxDc09PollingPeriodDays.TabIndex = 84
        '
        'LabelDc09PollingPeriod
        '
        Me.LabelDc09PollingPeriod.AutoSize = True
        Me.LabelDc09PollingPeriod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelDc09PollingPeriod.ForeColor = System.Drawing.Color.Black
        Me.LabelDc09PollingPeriod.Location = New System.Drawing.Point(9, 74)
        Me.LabelDc09PollingPeriod.Name = "LabelDc09PollingPeriod"
        Me.LabelDc09PollingPeriod.Size = New System.Drawing.Size(85, 15)
        Me.LabelDc09PollingPeriod.TabIndex = 89
        Me.LabelDc09PollingPeriod.Text = "Polling Period"
        '
        'LabelDc09EncyptionKey
        '
        Me.LabelDc09EncyptionKey.AutoSize = True
        Me.LabelDc09EncyptionKey.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelDc09EncyptionKey.ForeColor = System.Drawing.Color.Black
        Me.LabelDc09EncyptionKey.Location = New System.Drawing.Point(136, 24)
        Me.LabelDc09EncyptionKey.Name = "LabelDc09EncyptionKey"
        Me.LabelDc09EncyptionKey.Size = New System.Drawing.Size(91, 15)
        Me.LabelDc09EncyptionKey.TabIndex = 88
        Me.LabelDc09EncyptionKey.Text = "Encryption Key"
        '
        'TextBoxDc09EncryptionKey
        '
        Me.TextBoxDc09EncryptionKey.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxDc09EncryptionKey.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxDc09EncryptionKey.Location = New System.Drawing.Point(132, 47)
        Me.TextBoxDc09EncryptionKey.MaxLength = 64
        Me.TextBoxDc09EncryptionKey.Name = "TextBoxDc09EncryptionKey"
        Me.TextBoxDc09EncryptionKey.Size = New System.Drawing.Size(491, 21)
        Me.TextBoxDc09EncryptionKey.TabIndex = 87
        '
        'LabelDc09Encryption
        '
        Me.LabelDc09Encryption.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelDc09Encryption.ForeColor = System.Drawing.Color.Black
        Me.LabelDc09Encryption.Location = New System.Drawing.Point(8, 24)
        Me.LabelDc09Encryption.Name = "LabelDc09Encryption"
        Me.LabelDc09Encryption.Size = New System.Drawing.Size(104, 17)
        Me.LabelDc09Encryption.TabIndex = 86
        Me.LabelDc09Encryption.Text = "Encryption"
        '
        'ComboBoxDc09Encryption
        '
        Me.ComboBoxDc09Encryption.DisplayMember = "value"
        Me.ComboBoxDc09Encryption.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDc09Encryption.FormattingEnabled = True
        Me.ComboBoxDc09Encryption.Location = New System.Drawing.Point(9, 44)
        Me.ComboBoxDc09Encryption.Name = "ComboBoxDc09Encryption"
        Me.ComboBoxDc09Encryption.Size = New System.Drawing.Size(103, 24)
        Me.ComboBoxDc09Encryption.TabIndex = 85
        Me.ComboBoxDc09Encryption.ValueMember = "key"
        '
        'LabelPanelEth2Mode
        '
        Me.LabelPanelEth2Mode.AutoSize = True
        Me.LabelPanelEth2Mode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelPanelEth2Mode.ForeColor = System.Drawing.Color.Black
        Me.LabelPanelEth2Mode.Location = New System.Drawing.Point(9, 25)
        Me.LabelPanelEth2Mode.Name = "LabelPanelEth2Mode"
        Me.LabelPanelEth2Mode.Size = New System.Drawing.Size(38, 15)
        Me.LabelPanelEth2Mode.TabIndex = 68
        Me.LabelPanelEth2Mode.Text = "Mode"
        '
        'ComboBoxEthernet2PanelMode
        '
        Me.ComboBoxEthernet2PanelMode.DisplayMember = "value"
        Me.ComboBoxEthernet2PanelMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEthernet2PanelMode.FormattingEnabled = True
        Me.ComboBoxEthernet2PanelMode.Location = New System.Drawing.Point(12, 42)
        Me.ComboBoxEthernet2PanelMode.Name = "ComboBoxEthernet2PanelMode"
        Me.ComboBoxEthernet2PanelMode.Size = New System.Drawing.Size(130, 24)
        Me.ComboBoxEthernet2PanelMode.TabIndex = 0
        Me.ComboBoxEthernet2PanelMode.ValueMember = "key"
        '
        'GroupBoxRS2322
        '
        Me.GroupBoxRS2322.Controls.Add(Me.CheckBoxEspaTefModeSerial2)
        Me.GroupBoxRS2322.Controls.Add(Me.ComboBoxSerial2Parity)
        Me.GroupBoxRS2322.Controls.Add(Me.ComboBoxSerial2EspaSiaMode)
        Me.GroupBoxRS2322.Controls.Add(Me.LabelSerial2Parity)
        Me.GroupBoxRS2322.Controls.Add(Me.LabelSerial2EspaSiaMode)
        Me.GroupBoxRS2322.Controls.Add(Me.ComboBoxSerial2Baud)
        Me.GroupBoxRS2322.Controls.Add(Me.CheckBoxEblTalkSwapModeSerial2)
        Me.GroupBoxRS2322.Controls.Add(Me.LabelSerial2Baud)
        Me.GroupBoxRS2322.Controls.Add(Me.LabelSerial2EmulationMode)
        Me.GroupBoxRS2322.Controls.Add(Me.ComboBoxSerial2EmulationMode)
        Me.GroupBoxRS2322.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxRS2322.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxRS2322.Location = New System.Drawing.Point(561, 95)
        Me.GroupBoxRS2322.Name = "GroupBoxRS2322"
        Me.GroupBoxRS2322.Size = New System.Drawing.Size(150, 257)
        Me.GroupBoxRS2322.TabIndex = 5
        Me.GroupBoxRS2322.TabStop = False
        Me.GroupBoxRS2322.Text = "Serial RS232 2"
        '
        'CheckBoxEspaTefModeSerial2
        '
        Me.CheckBoxEspaTefModeSerial2.AutoSize = True
        Me.CheckBoxEspaTefModeSerial2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxEspaTefModeSerial2.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxEspaTefModeSerial2.Location = New System.Drawing.Point(13, 111)
        Me.CheckBoxEspaTefModeSerial2.Name = "CheckBoxEspaTefModeSerial2"
        Me.CheckBoxEspaTefModeSerial2.Size = New System.Drawing.Size(111, 19)
        Me.CheckBoxEspaTefModeSerial2.TabIndex = 75
        Me.CheckBoxEspaTefModeSerial2.Text = "Espa TEF Mode"
        Me.CheckBoxEspaTefModeSerial2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.CheckBoxEspaTefModeSerial2.UseVisualStyleBackColor = True
        '
        'ComboBoxSerial2Parity
        '
        Me.ComboBoxSerial2Parity.DisplayMember = "value"
        Me.ComboBoxSerial2Parity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSerial2Parity.FormattingEnabled = True
        Me.ComboBoxSerial2Parity.Location = New System.Drawing.Point(11, 221)
        Me.ComboBoxSerial2Parity.Name = "ComboBoxSerial2Parity"
        Me.ComboBoxSerial2Parity.Size = New System.Drawing.Size(120, 24)
        Me.ComboBoxSerial2Parity.TabIndex = 4
        Me.ComboBoxSerial2Parity.ValueMember = "key"
        '
        'ComboBoxSerial2EspaSiaMode
        '
        Me.ComboBoxSerial2EspaSiaMode.DisplayMember = "value"
        Me.ComboBoxSerial2EspaSiaMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSerial2EspaSiaMode.FormattingEnabled = True
        Me.ComboBoxSerial2EspaSiaMode.Location = New System.Drawing.Point(11, 81)
        Me.ComboBoxSerial2EspaSiaMode.Name = "ComboBoxSerial2EspaSiaMode"
        Me.ComboBoxSerial2EspaSiaMode.Size = New System.Drawing.Size(120, 24)
        Me.ComboBoxSerial2EspaSiaMode.TabIndex = 1
        Me.ComboBoxSerial2EspaSiaMode.ValueMember = "key"
        '
        'LabelSerial2Parity
        '
        Me.LabelSerial2Parity.AutoSize = True
        Me.LabelSerial2Parity.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelSerial2Parity.ForeColor = System.Drawing.Color.Black
        Me.LabelSerial2Parity.Location = New System.Drawing.Point(6, 203)
        Me.LabelSerial2Parity.Name = "LabelSerial2Parity"
        Me.LabelSerial2Parity.Size = New System.Drawing.Size(40, 15)
        Me.LabelSerial2Parity.TabIndex = 77
        Me.LabelSerial2Parity.Text = "Parity"
        '
        'LabelSerial2EspaSiaMode
        '
        Me.LabelSerial2EspaSiaMode.AutoSize = True
        Me.LabelSerial2EspaSiaMode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelSerial2EspaSiaMode.ForeColor = System.Drawing.Color.Black
        Me.LabelSerial2EspaSiaMode.Location = New System.Drawing.Point(6, 64)
        Me.LabelSerial2EspaSiaMode.Name = "LabelSerial2EspaSiaMode"
        Me.LabelSerial2EspaSiaMode.Size = New System.Drawing.Size(91, 15)
        Me.LabelSerial2EspaSiaMode.TabIndex = 69
        Me.LabelSerial2EspaSiaMode.Text = "Espa SIA Mode"
        '
        'ComboBoxSerial2Baud
        '
        Me.ComboBoxSerial2Baud.DisplayMember = "value"
        Me.ComboBoxSerial2Baud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSerial2Baud.FormattingEnabled = True
        Me.ComboBoxSerial2Baud.Location = New System.Drawing.Point(11, 174)
        Me.ComboBoxSerial2Baud.Name = "ComboBoxSerial2Baud"
        Me.ComboBoxSerial2Baud.Size = New System.Drawing.Size(120, 24)
        Me.ComboBoxSerial2Baud.TabIndex = 3
        Me.ComboBoxSerial2Baud.ValueMember = "key"
        '
        'CheckBoxEblTalkSwapModeSerial2
        '
        Me.CheckBoxEblTalkSwapModeSerial2.AutoSize = True
        Me.CheckBoxEblTalkSwapModeSerial2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxEblTalkSwapModeSerial2.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxEblTalkSwapModeSerial2.Location = New System.Drawing.Point(12, 133)
        Me.CheckBoxEblTalkSwapModeSerial2.Name = "CheckBoxEblTalkSwapModeSerial2"
        Me.CheckBoxEblTalkSwapModeSerial2.Size = New System.Drawing.Size(136, 19)
        Me.CheckBoxEblTalkSwapModeSerial2.TabIndex = 2
        Me.CheckBoxEblTalkSwapModeSerial2.Text = "EBLTalkSwap Mode"
        Me.CheckBoxEblTalkSwapModeSerial2.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.CheckBoxEblTalkSwapModeSerial2.UseVisualStyleBackColor = True
        '
        'LabelSerial2Baud
        '
        Me.LabelSerial2Baud.AutoSize = True
        Me.LabelSerial2Baud.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelSerial2Baud.ForeColor = System.Drawing.Color.Black
        Me.LabelSerial2Baud.Location = New System.Drawing.Point(6, 157)
        Me.LabelSerial2Baud.Name = "LabelSerial2Baud"
        Me.LabelSerial2Baud.Size = New System.Drawing.Size(36, 15)
        Me.LabelSerial2Baud.TabIndex = 74
        Me.LabelSerial2Baud.Text = "Baud"
        '
        'LabelSerial2EmulationMode
        '
        Me.LabelSerial2EmulationMode.AutoSize = True
        Me.LabelSerial2EmulationMode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelSerial2EmulationMode.ForeColor = System.Drawing.Color.Black
        Me.LabelSerial2EmulationMode.Location = New System.Drawing.Point(6, 18)
        Me.LabelSerial2EmulationMode.Name = "LabelSerial2EmulationMode"
        Me.LabelSerial2EmulationMode.Size = New System.Drawing.Size(97, 15)
        Me.LabelSerial2EmulationMode.TabIndex = 68
        Me.LabelSerial2EmulationMode.Text = "Emulation Mode"
        '
        'ComboBoxSerial2EmulationMode
        '
        Me.ComboBoxSerial2EmulationMode.DisplayMember = "value"
        Me.ComboBoxSerial2EmulationMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSerial2EmulationMode.FormattingEnabled = True
        Me.ComboBoxSerial2EmulationMode.Location = New System.Drawing.Point(11, 35)
        Me.ComboBoxSerial2EmulationMode.Name = "ComboBoxSerial2EmulationMode"
        Me.ComboBoxSerial2EmulationMode.Size = New System.Drawing.Size(120, 24)
        Me.ComboBoxSerial2EmulationMode.TabIndex = 0
        Me.ComboBoxSerial2EmulationMode.ValueMember = "key"
        '
        'GroupBoxRS2321
        '
        Me.GroupBoxRS2321.Controls.Add(Me.CheckBoxEspaTefModeSerial1)
        Me.GroupBoxRS2321.Controls.Add(Me.CheckBoxEblTalkSwapModeSerial1)
        Me.GroupBoxRS2321.Controls.Add(Me.ComboBoxSerial1Parity)
        Me.GroupBoxRS2321.Controls.Add(Me.LabelSeri1l1Parity)
        Me.GroupBoxRS2321.Controls.Add(Me.ComboBoxSerial1Baud)
        Me.GroupBoxRS2321.Controls.Add(Me.LabelSerial1Baud)
        Me.GroupBoxRS2321.Controls.Add(Me.ComboBoxSerial1EspaSiaMode)
        Me.GroupBoxRS2321.Controls.Add(Me.LabelSerial1EspaSiaMode)
        Me.GroupBoxRS2321.Controls.Add(Me.LabelSerial1EmulationMode)
        Me.GroupBoxRS2321.Controls.Add(Me.ComboBoxSerial1EmulationMode)
        Me.GroupBoxRS2321.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxRS2321.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxRS2321.Location = New System.Drawing.Point(405, 95)
        Me.GroupBoxRS2321.Name = "GroupBoxRS2321"
        Me.GroupBoxRS2321.Size = New System.Drawing.Size(150, 257)
        Me.GroupBoxRS2321.TabIndex = 4
        Me.GroupBoxRS2321.TabStop = False
        Me.GroupBoxRS2321.Text = "Serial RS232 1"
        '
        'CheckBoxEspaTefModeSerial1
        '
        Me.CheckBoxEspaTefModeSerial1.AutoSize = True
        Me.CheckBoxEspaTefModeSerial1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxEspaTefModeSerial1.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxEspaTefModeSerial1.Location = New System.Drawing.Point(11, 108)
        Me.CheckBoxEspaTefModeSerial1.Name = "CheckBoxEspaTefModeSerial1"
        Me.CheckBoxEspaTefModeSerial1.Size = New System.Drawing.Size(111, 19)
        Me.CheckBoxEspaTefModeSerial1.TabIndex = 74
        Me.CheckBoxEspaTefModeSerial1.Text = "Espa TEF Mode"
        Me.CheckBoxEspaTefModeSerial1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.CheckBoxEspaTefModeSerial1.UseVisualStyleBackColor = True
        '
        'CheckBoxEblTalkSwapModeSerial1
        '
        Me.CheckBoxEblTalkSwapModeSerial1.AutoSize = True
        Me.CheckBoxEblTalkSwapModeSerial1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxEblTalkSwapModeSerial1.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxEblTalkSwapModeSerial1.Location = New System.Drawing.Point(11, 133)
        Me.CheckBoxEblTalkSwapModeSerial1.Name = "CheckBoxEblTalkSwapModeSerial1"
        Me.CheckBoxEblTalkSwapModeSerial1.Size = New System.Drawing.Size(136, 19)
        Me.CheckBoxEblTalkSwapModeSerial1.TabIndex = 56
        Me.CheckBoxEblTalkSwapModeSerial1.Text = "EBLTalkSwap Mode"
        Me.CheckBoxEblTalkSwapModeSerial1.TextImageRelation = System.Windows.Forms.TextImageRelation.TextAboveImage
        Me.CheckBoxEblTalkSwapModeSerial1.UseVisualStyleBackColor = True
        '
        'ComboBoxSerial1Parity
        '
        Me.ComboBoxSerial1Parity.DisplayMember = "value"
        Me.ComboBoxSerial1Parity.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSerial1Parity.FormattingEnabled = True
        Me.ComboBoxSerial1Parity.Location = New System.Drawing.Point(11, 221)
        Me.ComboBoxSerial1Parity.Name = "ComboBoxSerial1Parity"
        Me.ComboBoxSerial1Parity.Size = New System.Drawing.Size(120, 24)
        Me.ComboBoxSerial1Parity.TabIndex = 3
        Me.ComboBoxSerial1Parity.ValueMember = "key"
        '
        'LabelSeri1l1Parity
        '
        Me.LabelSeri1l1Parity.AutoSize = True
        Me.LabelSeri1l1Parity.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelSeri1l1Parity.ForeColor = System.Drawing.Color.Black
        Me.LabelSeri1l1Parity.Location = New System.Drawing.Point(6, 203)
        Me.LabelSeri1l1Parity.Name = "LabelSeri1l1Parity"
        Me.LabelSeri1l1Parity.Size = New System.Drawing.Size(40, 15)
        Me.LabelSeri1l1Parity.TabIndex = 73
        Me.LabelSeri1l1Parity.Text = "Parity"
        '
        'ComboBoxSerial1Baud
        '
        Me.ComboBoxSerial1Baud.DisplayMember = "value"
        Me.ComboBoxSerial1Baud.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSerial1Baud.FormattingEnabled = True
        Me.ComboBoxSerial1Baud.Location = New System.Drawing.Point(11, 174)
        Me.ComboBoxSerial1Baud.Name = "ComboBoxSerial1Baud"
        Me.ComboBoxSerial1Baud.Size = New System.Drawing.Size(120, 24)
        Me.ComboBoxSerial1Baud.TabIndex = 2
        Me.ComboBoxSerial1Baud.ValueMember = "key"
        '
        'LabelSerial1Baud
        '
        Me.LabelSerial1Baud.AutoSize = True
        Me.LabelSerial1Baud.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelSerial1Baud.ForeColor = System.Drawing.Color.Black
        Me.LabelSerial1Baud.Location = New System.Drawing.Point(6, 157)
        Me.LabelSerial1Baud.Name = "LabelSerial1Baud"
        Me.LabelSerial1Baud.Size = New System.Drawing.Size(36, 15)
        Me.LabelSerial1Baud.TabIndex = 71
        Me.LabelSerial1Baud.Text = "Baud"
        '
        'ComboBoxSerial1EspaSiaMode
        '
        Me.ComboBoxSerial1EspaSiaMode.DisplayMember = "value"
        Me.ComboBoxSerial1EspaSiaMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSerial1EspaSiaMode.FormattingEnabled = True
        Me.ComboBoxSerial1EspaSiaMode.Location = New System.Drawing.Point(11, 81)
        Me.ComboBoxSerial1EspaSiaMode.Name = "ComboBoxSerial1EspaSiaMode"
        Me.ComboBoxSerial1EspaSiaMode.Size = New System.Drawing.Size(120, 24)
        Me.ComboBoxSerial1EspaSiaMode.TabIndex = 1
        Me.ComboBoxSerial1EspaSiaMode.ValueMember = "key"
        '
        'LabelSerial1EspaSiaMode
        '
        Me.LabelSerial1EspaSiaMode.AutoSize = True
        Me.LabelSerial1EspaSiaMode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelSerial1EspaSiaMode.ForeColor = System.Drawing.Color.Black
        Me.LabelSerial1EspaSiaMode.Location = New System.Drawing.Point(6, 64)
        Me.LabelSerial1EspaSiaMode.Name = "LabelSerial1EspaSiaMode"
        Me.LabelSerial1EspaSiaMode.Size = New System.Drawing.Size(91, 15)
        Me.LabelSerial1EspaSiaMode.TabIndex = 70
        Me.LabelSerial1EspaSiaMode.Text = "Espa SIA Mode"
        '
        'LabelSerial1EmulationMode
        '
        Me.LabelSerial1EmulationMode.AutoSize = True
        Me.LabelSerial1EmulationMode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelSerial1EmulationMode.ForeColor = System.Drawing.Color.Black
        Me.LabelSerial1EmulationMode.Location = New System.Drawing.Point(6, 18)
        Me.LabelSerial1EmulationMode.Name = "LabelSerial1EmulationMode"
        Me.LabelSerial1EmulationMode.Size = New System.Drawing.Size(97, 15)
        Me.LabelSerial1EmulationMode.TabIndex = 68
        Me.LabelSerial1EmulationMode.Text = "Emulation Mode"
        '
        'ComboBoxSerial1EmulationMode
        '
        Me.ComboBoxSerial1EmulationMode.DisplayMember = "value"
        Me.ComboBoxSerial1EmulationMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxSerial1EmulationMode.FormattingEnabled = True
        Me.ComboBoxSerial1EmulationMode.Location = New System.Drawing.Point(11, 35)
        Me.ComboBoxSerial1EmulationMode.Name = "ComboBoxSerial1EmulationMode"
        Me.ComboBoxSerial1EmulationMode.Size = New System.Drawing.Size(120, 24)
        Me.ComboBoxSerial1EmulationMode.TabIndex = 0
        Me.ComboBoxSerial1EmulationMode.ValueMember = "key"
        '
        'GroupBoxRS485Interface
        '
        Me.GroupBoxRS485Interface.Controls.Add(Me.ComboBoxEsmiSiaMode)
        Me.GroupBoxRS485Interface.Controls.Add(Me.LabelEsmiSiaMode)
        Me.GroupBoxRS485Interface.Controls.Add(Me.LabelEsmiSettings)
        Me.GroupBoxRS485Interface.Controls.Add(Me.PanelRS485EmulationMode)
        Me.GroupBoxRS485Interface.Controls.Add(Me.ComboBoxRS485PortMode)
        Me.GroupBoxRS485Interface.Controls.Add(Me.Label47)
        Me.GroupBoxRS485Interface.Controls.Add(Me.LabelGalaxySystemId)
        Me.GroupBoxRS485Interface.Controls.Add(Me.TextBoxGalaxySystemID)
        Me.GroupBoxRS485Interface.Controls.Add(Me.LabelGalaxySettings)
        Me.GroupBoxRS485Interface.FlatStyle = System.Windows.Forms.FlatStyle.Flat
        Me.GroupBoxRS485Interface.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxRS485Interface.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxRS485Interface.Location = New System.Drawing.Point(21, 220)
        Me.GroupBoxRS485Interface.Name = "GroupBoxRS485Interface"
        Me.GroupBoxRS485Interface.Size = New System.Drawing.Size(375, 239)
        Me.GroupBoxRS485Interface.TabIndex = 2
        Me.GroupBoxRS485Interface.TabStop = False
        Me.GroupBoxRS485Interface.Text = "RS485 Interface Setup"
        '
        'ComboBoxEsmiSiaMode
        '
        Me.ComboBoxEsmiSiaMode.DisplayMember = "value"
        Me.ComboBoxEsmiSiaMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxEsmiSiaMode.FormattingEnabled = True
        Me.ComboBoxEsmiSiaMode.Location = New System.Drawing.Point(12, 181)
        Me.ComboBoxEsmiSiaMode.Name = "ComboBoxEsmiSiaMode"
        Me.ComboBoxEsmiSiaMode.Size = New System.Drawing.Size(172, 24)
        Me.ComboBoxEsmiSiaMode.TabIndex = 75
        Me.ComboBoxEsmiSiaMode.ValueMember = "key"
        '
        'LabelEsmiSiaMode
        '
        Me.LabelEsmiSiaMode.AutoSize = True
        Me.LabelEsmiSiaMode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelEsmiSiaMode.ForeColor = System.Drawing.Color.Black
        Me.LabelEsmiSiaMode.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelEsmiSiaMode.Location = New System.Drawing.Point(12, 162)
        Me.LabelEsmiSiaMode.Name = "LabelEsmiSiaMode"
        Me.LabelEsmiSiaMode.Size = New System.Drawing.Size(60, 15)
        Me.LabelEsmiSiaMode.TabIndex = 74
        Me.LabelEsmiSiaMode.Text = "SIA Mode"
        '
        'LabelEsmiSettings
        '
        Me.LabelEsmiSettings.AutoSize = True
        Me.LabelEsmiSettings.Location = New System.Drawing.Point(9, 144)
        Me.LabelEsmiSettings.Name = "LabelEsmiSettings"
        Me.LabelEsmiSettings.Size = New System.Drawing.Size(108, 18)
        Me.LabelEsmiSettings.TabIndex = 73
        Me.LabelEsmiSettings.Text = "ESMI Settings"
        '
        'PanelRS485EmulationMode
        '
        Me.PanelRS485EmulationMode.Controls.Add(Me.ComboBoxGalaxyEmulationMode)
        Me.PanelRS485EmulationMode.Controls.Add(Me.LabelGalaxyEmulationMode)
        Me.PanelRS485EmulationMode.Location = New System.Drawing.Point(189, 78)
        Me.PanelRS485EmulationMode.Name = "PanelRS485EmulationMode"
        Me.PanelRS485EmulationMode.Size = New System.Drawing.Size(186, 61)
        Me.PanelRS485EmulationMode.TabIndex = 72
        '
        'ComboBoxGalaxyEmulationMode
        '
        Me.ComboBoxGalaxyEmulationMode.DisplayMember = "value"
        Me.ComboBoxGalaxyEmulationMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxGalaxyEmulationMode.FormattingEnabled = True
        Me.ComboBoxGalaxyEmulationMode.Location = New System.Drawing.Point(3, 30)
        Me.ComboBoxGalaxyEmulationMode.Name = "ComboBoxGalaxyEmulationMode"
        Me.ComboBoxGalaxyEmulationMode.Size = New System.Drawing.Size(172, 24)
        Me.ComboBoxGalaxyEmulationMode.TabIndex = 0
        Me.ComboBoxGalaxyEmulationMode.ValueMember = "key"
        '
        'LabelGalaxyEmulationMode
        '
        Me.LabelGalaxyEmulationMode.AutoSize = True
        Me.LabelGalaxyEmulationMode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelGalaxyEmulationMode.ForeColor = System.Drawing.Color.Black
        Me.LabelGalaxyEmulationMode.Location = New System.Drawing.Point(0, 10)
        Me.LabelGalaxyEmulationMode.Name = "LabelGalaxyEmulationMode"
        Me.LabelGalaxyEmulationMode.Size = New System.Drawing.Size(97, 15)
        Me.LabelGalaxyEmulationMode.TabIndex = 68
        Me.LabelGalaxyEmulationMode.Text = "Emulation Mode"
        '
        'ComboBoxRS485PortMode
        '
        Me.ComboBoxRS485PortMode.DisplayMember = "value"
        Me.ComboBoxRS485PortMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRS485PortMode.FormattingEnabled = True
        Me.ComboBoxRS485PortMode.Location = New System.Drawing.Point(12, 39)
        Me.ComboBoxRS485PortMode.Name = "ComboBoxRS485PortMode"
        Me.ComboBoxRS485PortMode.Size = New System.Drawing.Size(175, 24)
        Me.ComboBoxRS485PortMode.TabIndex = 0
        Me.ComboBoxRS485PortMode.ValueMember = "key"
        '
        'Label47
        '
        Me.Label47.AutoSize = True
        Me.Label47.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label47.ForeColor = System.Drawing.Color.Black
        Me.Label47.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label47.Location = New System.Drawing.Point(12, 21)
        Me.Label47.Name = "Label47"
        Me.Label47.Size = New System.Drawing.Size(65, 15)
        Me.Label47.TabIndex = 69
        Me.Label47.Text = "Port Mode"
        '
        'LabelGalaxySystemId
        '
        Me.LabelGalaxySystemId.AutoSize = True
        Me.LabelGalaxySystemId.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelGalaxySystemId.ForeColor = System.Drawing.Color.Black
        Me.LabelGalaxySystemId.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelGalaxySystemId.Location = New System.Drawing.Point(12, 91)
        Me.LabelGalaxySystemId.Name = "LabelGalaxySystemId"
        Me.LabelGalaxySystemId.Size = New System.Drawing.Size(64, 15)
        Me.LabelGalaxySystemId.TabIndex = 65
        Me.LabelGalaxySystemId.Text = "System ID"
        '
        'TextBoxGalaxySystemID
        '
        Me.TextBoxGalaxySystemID.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxGalaxySystemID.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxGalaxySystemID.Location = New System.Drawing.Point(12, 110)
        Me.TextBoxGalaxySystemID.MaxLength = 32
        Me.TextBoxGalaxySystemID.Name = "TextBoxGalaxySystemID"
        Me.TextBoxGalaxySystemID.Size = New System.Drawing.Size(175, 21)
        Me.TextBoxGalaxySystemID.TabIndex = 1
        '
        'LabelGalaxySettings
        '
        Me.LabelGalaxySettings.AutoSize = True
        Me.LabelGalaxySettings.Location = New System.Drawing.Point(9, 68)
        Me.LabelGalaxySettings.Name = "LabelGalaxySettings"
        Me.LabelGalaxySettings.Size = New System.Drawing.Size(118, 18)
        Me.LabelGalaxySettings.TabIndex = 64
        Me.LabelGalaxySettings.Text = "Galaxy Settings"
        '
        'GroupBoxSerialInterface
        '
        Me.GroupBoxSerialInterface.Controls.Add(Me.CheckBoxReportSerialPollFail)
        Me.GroupBoxSerialInterface.Controls.Add(Me.CheckBoxMonitorSerialCable)
        Me.GroupBoxSerialInterface.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxSerialInterface.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxSerialInterface.Location = New System.Drawing.Point(406, 13)
        Me.GroupBoxSerialInterface.Name = "GroupBoxSerialInterface"
        Me.GroupBoxSerialInterface.Size = New System.Drawing.Size(461, 77)
        Me.GroupBoxSerialInterface.TabIndex = 3
        Me.GroupBoxSerialInterface.TabStop = False
        Me.GroupBoxSerialInterface.Text = "Serial Interface Setup"
        '
        'CheckBoxReportSerialPollFail
        '
        Me.CheckBoxReportSerialPollFail.AutoSize = True
        Me.CheckBoxReportSerialPollFail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxReportSerialPollFail.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxReportSerialPollFail.Location = New System.Drawing.Point(6, 45)
        Me.CheckBoxReportSerialPollFail.Name = "CheckBoxReportSerialPollFail"
        Me.CheckBoxReportSerialPollFail.Size = New System.Drawing.Size(159, 19)
        Me.CheckBoxReportSerialPollFail.TabIndex = 1
        Me.CheckBoxReportSerialPollFail.Text = "Report Poll Fail to Panel"
        Me.CheckBoxReportSerialPollFail.UseVisualStyleBackColor = True
        '
        'CheckBoxMonitorSerialCable
        '
        Me.CheckBoxMonitorSerialCable.AutoSize = True
        Me.CheckBoxMonitorSerialCable.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxMonitorSerialCable.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMonitorSerialCable.Location = New System.Drawing.Point(6, 21)
        Me.CheckBoxMonitorSerialCable.Name = "CheckBoxMonitorSerialCable"
        Me.CheckBoxMonitorSerialCable.Size = New System.Drawing.Size(104, 19)
        Me.CheckBoxMonitorSerialCable.TabIndex = 0
        Me.CheckBoxMonitorSerialCable.Text = "Monitor Cable"
        Me.CheckBoxMonitorSerialCable.UseVisualStyleBackColor = True
        '
        'GroupBoxDialPort
        '
        Me.GroupBoxDialPort.Controls.Add(Me.ComboBoxDialTone)
        Me.GroupBoxDialPort.Controls.Add(Me.LabelDialTone)
        Me.GroupBoxDialPort.Controls.Add(Me.Label53)
        Me.GroupBoxDialPort.Controls.Add(Me.ComboBoxRingCadence)
        Me.GroupBoxDialPort.Controls.Add(Me.CheckBoxEnableRingtone)
        Me.GroupBoxDialPort.Controls.Add(Me.CheckBoxReportDialPollFail)
        Me.GroupBoxDialPort.Controls.Add(Me.Label63)
        Me.GroupBoxDialPort.Controls.Add(Me.CheckBoxMonitorDialCable)
        Me.GroupBoxDialPort.Controls.Add(Me.ComboBoxDialPortRouting)
        Me.GroupBoxDialPort.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxDialPort.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxDialPort.Location = New System.Drawing.Point(21, 13)
        Me.GroupBoxDialPort.Name = "GroupBoxDialPort"
        Me.GroupBoxDialPort.Size = New System.Drawing.Size(375, 200)
        Me.GroupBoxDialPort.TabIndex = 1
        Me.GroupBoxDialPort.TabStop = False
        Me.GroupBoxDialPort.Text = "Dial Port Setup"
        '
        'ComboBoxDialTone
        '
        Me.ComboBoxDialTone.DisplayMember = "value"
        Me.ComboBoxDialTone.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDialTone.FormattingEnabled = True
        Me.ComboBoxDialTone.Location = New System.Drawing.Point(6, 155)
        Me.ComboBoxDialTone.Name = "ComboBoxDialTone"
        Me.ComboBoxDialTone.Size = New System.Drawing.Size(169, 24)
        Me.ComboBoxDialTone.TabIndex = 5
        Me.ComboBoxDialTone.ValueMember = "key"
        '
        'LabelDialTone
        '
        Me.LabelDialTone.AutoSize = True
        Me.LabelDialTone.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelDialTone.ForeColor = System.Drawing.Color.Black
        Me.LabelDialTone.Location = New System.Drawing.Point(3, 133)
        Me.LabelDialTone.Name = "LabelDialTone"
        Me.LabelDialTone.Size = New System.Drawing.Size(58, 15)
        Me.LabelDialTone.TabIndex = 45
        Me.LabelDialTone.Text = "Dial Tone"
        '
        'Label53
        '
        Me.Label53.AutoSize = True
        Me.Label53.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label53.ForeColor = System.Drawing.Color.Black
        Me.Label53.Location = New System.Drawing.Point(3, 72)
        Me.Label53.Name = "Label53"
        Me.Label53.Size = New System.Drawing.Size(32, 15)
        Me.Label53.TabIndex = 44
        Me.Label53.Text = "Ring"
        '
        'ComboBoxRingCadence
        '
        Me.ComboBoxRingCadence.DisplayMember = "value"
        Me.ComboBoxRingCadence.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRingCadence.FormattingEnabled = True
        Me.ComboBoxRingCadence.Location = New System.Drawing.Point(6, 92)
        Me.ComboBoxRingCadence.Name = "ComboBoxRingCadence"
        Me.ComboBoxRingCadence.Size = New System.Drawing.Size(169, 24)
        Me.ComboBoxRingCadence.TabIndex = 3
        Me.ComboBoxRingCadence.ValueMember = "key"
        '
        'CheckBoxEnableRingtone
        '
        Me.CheckBoxEnableRingtone.AutoSize = True
        Me.CheckBoxEnableRingtone.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxEnableRingtone.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxEnableRingtone.Location = New System.Drawing.Point(6, 46)
        Me.CheckBoxEnableRingtone.Name = "CheckBoxEnableRingtone"
        Me.CheckBoxEnableRingtone.Size = New System.Drawing.Size(117, 19)
        Me.CheckBoxEnableRingtone.TabIndex = 1
        Me.CheckBoxEnableRingtone.Text = "Enable Ringtone"
        Me.CheckBoxEnableRingtone.UseVisualStyleBackColor = True
        '
        'CheckBoxReportDialPollFail
        '
        Me.CheckBoxReportDialPollFail.AutoSize = True
        Me.CheckBoxReportDialPollFail.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxReportDialPollFail.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxReportDialPollFail.Location = New System.Drawing.Point(183, 21)
        Me.CheckBoxReportDialPollFail.Name = "CheckBoxReportDialPollFail"
        Me.CheckBoxReportDialPollFail.Size = New System.Drawing.Size(159, 19)
        Me.CheckBoxReportDialPollFail.TabIndex = 2
        Me.CheckBoxReportDialPollFail.Text = "Report Poll Fail to Panel"
        Me.CheckBoxReportDialPollFail.UseVisualStyleBackColor = True
        '
        'Label63
        '
        Me.Label63.AutoSize = True
        Me.Label63.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label63.ForeColor = System.Drawing.Color.Black
        Me.Label63.Location = New System.Drawing.Point(180, 72)
        Me.Label63.Name = "Label63"
        Me.Label63.Size = New System.Drawing.Size(101, 15)
        Me.Label63.TabIndex = 10
        Me.Label63.Text = "Dial Port Routing"
        '
        'CheckBoxMonitorDialCable
        '
        Me.CheckBoxMonitorDialCable.AutoSize = True
        Me.CheckBoxMonitorDialCable.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxMonitorDialCable.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxMonitorDialCable.Location = New System.Drawing.Point(6, 21)
        Me.CheckBoxMonitorDialCable.Name = "CheckBoxMonitorDialCable"
        Me.CheckBoxMonitorDialCable.Size = New System.Drawing.Size(104, 19)
        Me.CheckBoxMonitorDialCable.TabIndex = 0
        Me.CheckBoxMonitorDialCable.Text = "Monitor Cable"
        Me.CheckBoxMonitorDialCable.UseVisualStyleBackColor = True
        '
        'ComboBoxDialPortRouting
        '
        Me.ComboBoxDialPortRouting.DisplayMember = "value"
        Me.ComboBoxDialPortRouting.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxDialPortRouting.FormattingEnabled = True
        Me.ComboBoxDialPortRouting.Location = New System.Drawing.Point(183, 92)
        Me.ComboBoxDialPortRouting.Name = "ComboBoxDialPortRouting"
        Me.ComboBoxDialPortRouting.Size = New System.Drawing.Size(175, 24)
        Me.ComboBoxDialPortRouting.TabIndex = 4
        Me.ComboBoxDialPortRouting.ValueMember = "key"
        '
        'ButtonUpdatePanelInterface
        '
        Me.ButtonUpdatePanelInterface.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonUpdatePanelInterface.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonUpdatePanelInterface.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonUpdatePanelInterface.FlatAppearance.BorderSize = 0
        Me.ButtonUpdatePanelInterface.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonUpdatePanelInterface.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonUpdatePanelInterface.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ButtonUpdatePanelInterface.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonUpdatePanelInterface.Location = New System.Drawing.Point(414, 615)
        Me.ButtonUpdatePanelInterface.Name = "ButtonUpdatePanelInterface"
        Me.ButtonUpdatePanelInterface.Size = New System.Drawing.Size(220, 25)
        Me.ButtonUpdatePanelInterface.TabIndex = 9
        Me.ButtonUpdatePanelInterface.Text = "Update Connected Terminal"
        Me.ButtonUpdatePanelInterface.UseVisualStyleBackColor = False
        '
        'ButtonRefreshPanelInterface
        '
        Me.ButtonRefreshPanelInterface.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonRefreshPanelInterface.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonRefreshPanelInterface.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonRefreshPanelInterface.FlatAppearance.BorderSize = 0
        Me.ButtonRefreshPanelInterface.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonRefreshPanelInterface.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRefreshPanelInterface.ForeColor = System.Drawing.Color.White
        Me.ButtonRefreshPanelInterface.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonRefreshPanelInterface.Location = New System.Drawing.Point(184, 615)
        Me.ButtonRefreshPanelInterface.Name = "ButtonRefreshPanelInterface"
        Me.ButtonRefreshPanelInterface.Size = New System.Drawing.Size(220, 25)
        Me.ButtonRefreshPanelInterface.TabIndex = 0
        Me.ButtonRefreshPanelInterface.Text = "Refresh from Connected Terminal"
        Me.ButtonRefreshPanelInterface.UseVisualStyleBackColor = False
        '
        'ProgressBarPanelInterface
        '
        Me.ProgressBarPanelInterface.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ProgressBarPanelInterface.Location = New System.Drawing.Point(54, 643)
        Me.ProgressBarPanelInterface.MarqueeAnimationSpeed = 10000
        Me.ProgressBarPanelInterface.Name = "ProgressBarPanelInterface"
        Me.ProgressBarPanelInterface.Size = New System.Drawing.Size(710, 25)
        Me.ProgressBarPanelInterface.Step = 7
        Me.ProgressBarPanelInterface.TabIndex = 55
        Me.ProgressBarPanelInterface.Visible = False
        '
        'TabPageAlarms
        '
        Me.TabPageAlarms.Controls.Add(Me.LabelAlarmsDc09Note)
        Me.TabPageAlarms.Controls.Add(Me.CheckBoxDialPortFaultMessageEnabled)
        Me.TabPageAlarms.Controls.Add(Me.TextBoxDialPortFaultRestore)
        Me.TabPageAlarms.Controls.Add(Me.TextBoxDialPortFaultAlarm)
        Me.TabPageAlarms.Controls.Add(Me.LabelDialPortFault)
        Me.TabPageAlarms.Controls.Add(Me.CheckBoxRS485ConnectionMessageEnabled)
        Me.TabPageAlarms.Controls.Add(Me.TextBoxRS485ConnectionRestore)
        Me.TabPageAlarms.Controls.Add(Me.TextBoxRS485ConnectionAlarm)
        Me.TabPageAlarms.Controls.Add(Me.LabelRS485Connection)
        Me.TabPageAlarms.Controls.Add(Me.CheckBoxComConnectionMessageEnabled)
        Me.TabPageAlarms.Controls.Add(Me.TextBoxComConnectionRestore)
        Me.TabPageAlarms.Controls.Add(Me.TextBoxComConnectionAlarm)
        Me.TabPageAlarms.Controls.Add(Me.LabelComConnection)
        Me.TabPageAlarms.Controls.Add(Me.CheckBoxRS2322ConnectionMessageEnabled)
        Me.TabPageAlarms.Controls.Add(Me.TextBoxRS2322ConnectionRestore)
        Me.TabPageAlarms.Controls.Add(Me.TextBoxRS2322ConnectionAlarm)
        Me.TabPageAlarms.Controls.Add(Me.LabelRS2322Connection)
        Me.TabPageAlarms.Controls.Add(Me.CheckBoxRS2321ConnectionMessageEnabled)
        Me.TabPageAlarms.Controls.Add(Me.TextBoxRS2321ConnectionRestore)
        Me.TabPageAlarms.Controls.Add(Me.TextBoxRS2321ConnectionAlarm)
        Me.TabPageAlarms.Controls.Add(Me.LabelRS2321Connection)
        Me.TabPageAlarms.Controls.Add(Me.CheckBoxWifiConnectionMessageEnabled)
        Me.TabPageAlarms.Controls.Add(Me.TextBoxWifiConnectionRestore)
        Me.TabPageAlarms.Controls.Add(Me.TextBoxWifiConnectionAlarm)
        Me.TabPageAlarms.Controls.Add(Me.LabelWifiConnection)
        Me.TabPageAlarms.Controls.Add(Me.CheckBoxCellularRegistrationMessageEnabled)
        Me.TabPageAlarms.Controls.Add(Me.TextBoxCellularRegistrationRestore)
        Me.TabPageAlarms.Controls.Add(Me.TextBoxCellularRegistrationAlarm)
        Me.TabPageAlarms.Controls.Add(Me.LabelCellularRegistration)
        Me.TabPageAlarms.Controls.Add(Me.CheckBoxEthernetConnectionMessageEnabled)
        Me.TabPageAlarms.Controls.Add(Me.TextBoxEthernetConnectionRestore)
        Me.TabPageAlarms.Controls.Add(Me.TextBoxEthernetConnectionAlarm)
        Me.TabPageAlarms.Controls.Add(Me.LabelEthernetConnection)
        Me.TabPageAlarms.Controls.Add(Me.CheckBoxAddSiaTimestamp)
        Me.TabPageAlarms.Controls.Add(Me.CheckBoxBatteryMessageEnabled)
        Me.TabPageAlarms.Controls.Add(Me.CheckBoxPowerMessageEnabled)
        Me.TabPageAlarms.Controls.Add(Me.CheckBoxTamperMessageEnabled)
        Me.TabPageAlarms.Controls.Add(Me.TextBoxBatteryRestore)
        Me.TabPageAlarms.Controls.Add(Me.TextBoxBatteryAlarm)
        Me.TabPageAlarms.Controls.Add(Me.LabelBatteryAlarm)
        Me.TabPageAlarms.Controls.Add(Me.TextBoxTamperRestore)
        Me.TabPageAlarms.Controls.Add(Me.TextBoxPowerAlarm)
        Me.TabPageAlarms.Controls.Add(Me.TextBoxPowerRestore)
        Me.TabPageAlarms.Controls.Add(Me.TextBoxTamperAlarm)
        Me.TabPageAlarms.Controls.Add(Me.LabelRestoreMessage)
        Me.TabPageAlarms.Controls.Add(Me.LabelAlarmMessage)
        Me.TabPageAlarms.Controls.Add(Me.LabelPowerAlarm)
        Me.TabPageAlarms.Controls.Add(Me.LabelTamperAlarm)
        Me.TabPageAlarms.Controls.Add(Me.CheckBoxIncert23Mode)
        Me.TabPageAlarms.Controls.Add(Me.ProgressBarAlarms)
        Me.TabPageAlarms.Controls.Add(Me.ButtonUpdateAlarms)
        Me.TabPageAlarms.Controls.Add(Me.ButtonRefreshAlarms)
        Me.TabPageAlarms.Controls.Add(Me.Label21)
        Me.TabPageAlarms.Controls.Add(Me.TextBoxRegularTestAlarm)
        Me.TabPageAlarms.Controls.Add(Me.LabelRegularTestAlarm)
        Me.TabPageAlarms.Controls.Add(Me.lblAck)
        Me.TabPageAlarms.Controls.Add(Me.CheckBoxAlarmOveride)
        Me.TabPageAlarms.Location = New System.Drawing.Point(4, 24)
        Me.TabPageAlarms.Name = TABNAME_ALARMS
        Me.TabPageAlarms.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPageAlarms.Size = New System.Drawing.Size(1276, 871)
        Me.TabPageAlarms.TabIndex = 11
        Me.TabPageAlarms.Text = "Alarms"
        Me.TabPageAlarms.UseVisualStyleBackColor = True
        '
        'LabelAlarmsDc09Note
        '
        Me.LabelAlarmsDc09Note.AutoSize = True
        Me.LabelAlarmsDc09Note.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelAlarmsDc09Note.Location = New System.Drawing.Point(16, 276)
        Me.LabelAlarmsDc09Note.Name = "LabelAlarmsDc09Note"
        Me.LabelAlarmsDc09Note.Size = New System.Drawing.Size(821, 18)
        Me.LabelAlarmsDc09Note.TabIndex = 140
        Me.LabelAlarmsDc09Note.Text = "Alarms below only apply to DC09 Transmission mode. In IRIS mode these alarms are g" &
    "enerated by IRIS Secure Apps."
        '
        'CheckBoxDialPortFaultMessageEnabled
        '
        Me.CheckBoxDialPortFaultMessageEnabled.AutoSize = True
        Me.CheckBoxDialPortFaultMessageEnabled.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxDialPortFaultMessageEnabled.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.CheckBoxDialPortFaultMessageEnabled.Location = New System.Drawing.Point(916, 393)
        Me.CheckBoxDialPortFaultMessageEnabled.Name = "CheckBoxDialPortFaultMessageEnabled"
        Me.CheckBoxDialPortFaultMessageEnabled.Size = New System.Drawing.Size(153, 22)
        Me.CheckBoxDialPortFaultMessageEnabled.TabIndex = 139
        Me.CheckBoxDialPortFaultMessageEnabled.Text = "Message Enabled"
        Me.CheckBoxDialPortFaultMessageEnabled.UseVisualStyleBackColor = True
        '
        'TextBoxDialPortFaultRestore
        '
        Me.TextBoxDialPortFaultRestore.Location = New System.Drawing.Point(550, 393)
        Me.TextBoxDialPortFaultRestore.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxDialPortFaultRestore.MaxLength = 64
        Me.TextBoxDialPortFaultRestore.Name = "TextBoxDialPortFaultRestore"
        Me.TextBoxDialPortFaultRestore.Size = New System.Drawing.Size(350, 21)
        Me.TextBoxDialPortFaultRestore.TabIndex = 138
        '
        'TextBoxDialPortFaultAlarm
        '
        Me.TextBoxDialPortFaultAlarm.Location = New System.Drawing.Point(187, 393)
        Me.TextBoxDialPortFaultAlarm.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxDialPortFaultAlarm.MaxLength = 64
        Me.TextBoxDialPortFaultAlarm.Name = "TextBoxDialPortFaultAlarm"
        Me.TextBoxDialPortFaultAlarm.Size = New System.Drawing.Size(350, 21)
        Me.TextBoxDialPortFaultAlarm.TabIndex = 137
        '
        'LabelDialPortFault
        '
        Me.LabelDialPortFault.AutoSize = True
        Me.LabelDialPortFault.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelDialPortFault.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LabelDialPortFault.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelDialPortFault.Location = New System.Drawing.Point(16, 391)
        Me.LabelDialPortFault.Name = "LabelDialPortFault"
        Me.LabelDialPortFault.Size = New System.Drawing.Size(108, 18)
        Me.LabelDialPortFault.TabIndex = 136
        Me.LabelDialPortFault.Text = "Dial Port Fault"
        '
        'CheckBoxRS485ConnectionMessageEnabled
        '
        Me.CheckBoxRS485ConnectionMessageEnabled.AutoSize = True
        Me.CheckBoxRS485ConnectionMessageEnabled.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxRS485ConnectionMessageEnabled.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.CheckBoxRS485ConnectionMessageEnabled.Location = New System.Drawing.Point(916, 513)
        Me.CheckBoxRS485ConnectionMessageEnabled.Name = "CheckBoxRS485ConnectionMessageEnabled"
        Me.CheckBoxRS485ConnectionMessageEnabled.Size = New System.Drawing.Size(153, 22)
        Me.CheckBoxRS485ConnectionMessageEnabled.TabIndex = 135
        Me.CheckBoxRS485ConnectionMessageEnabled.Text = "Message Enabled"
        Me.CheckBoxRS485ConnectionMessageEnabled.UseVisualStyleBackColor = True
        '
        'TextBoxRS485ConnectionRestore
        '
        Me.TextBoxRS485ConnectionRestore.Location = New System.Drawing.Point(550, 513)
        Me.TextBoxRS485ConnectionRestore.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxRS485ConnectionRestore.MaxLength = 64
        Me.TextBoxRS485ConnectionRestore.Name = "TextBoxRS485ConnectionRestore"
        Me.TextBoxRS485ConnectionRestore.Size = New System.Drawing.Size(350, 21)
        Me.TextBoxRS485ConnectionRestore.TabIndex = 134
        '
        'TextBoxRS485ConnectionAlarm
        '
        Me.TextBoxRS485ConnectionAlarm.Location = New System.Drawing.Point(187, 513)
        Me.TextBoxRS485ConnectionAlarm.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxRS485ConnectionAlarm.MaxLength = 64
        Me.TextBoxRS485ConnectionAlarm.Name = "TextBoxRS485ConnectionAlarm"
        Me.TextBoxRS485ConnectionAlarm.Size = New System.Drawing.Size(350, 21)
        Me.TextBoxRS485ConnectionAlarm.TabIndex = 133
        '
        'LabelRS485Connection
        '
        Me.LabelRS485Connection.AutoSize = True
        Me.LabelRS485Connection.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRS485Connection.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LabelRS485Connection.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelRS485Connection.Location = New System.Drawing.Point(16, 511)
        Me.LabelRS485Connection.Name = "LabelRS485Connection"
        Me.LabelRS485Connection.Size = New System.Drawing.Size(139, 18)
        Me.LabelRS485Connection.TabIndex = 132
        Me.LabelRS485Connection.Text = "RS485 Connection"
        '
        'CheckBoxComConnectionMessageEnabled
        '
        Me.CheckBoxComConnectionMessageEnabled.AutoSize = True
        Me.CheckBoxComConnectionMessageEnabled.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxComConnectionMessageEnabled.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.CheckBoxComConnectionMessageEnabled.Location = New System.Drawing.Point(916, 483)
        Me.CheckBoxComConnectionMessageEnabled.Name = "CheckBoxComConnectionMessageEnabled"
        Me.CheckBoxComConnectionMessageEnabled.Size = New System.Drawing.Size(153, 22)
        Me.CheckBoxComConnectionMessageEnabled.TabIndex = 131
        Me.CheckBoxComConnectionMessageEnabled.Text = "Message Enabled"
        Me.CheckBoxComConnectionMessageEnabled.UseVisualStyleBackColor = True
        '
        'TextBoxComConnectionRestore
        '
        Me.TextBoxComConnectionRestore.Location = New System.Drawing.Point(550, 483)
        Me.TextBoxComConnectionRestore.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxComConnectionRestore.MaxLength = 64
        Me.TextBoxComConnectionRestore.Name = "TextBoxComConnectionRestore"
        Me.TextBoxComConnectionRestore.Size = New System.Drawing.Size(350, 21)
        Me.TextBoxComConnectionRestore.TabIndex = 130
        '
        'TextBoxComConnectionAlarm
        '
        Me.TextBoxComConnectionAlarm.Location = New System.Drawing.Point(187, 483)
        Me.TextBoxComConnectionAlarm.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxComConnectionAlarm.MaxLength = 64
        Me.TextBoxComConnectionAlarm.Name = "TextBoxComConnectionAlarm"
        Me.TextBoxComConnectionAlarm.Size = New System.Drawing.Size(350, 21)
        Me.TextBoxComConnectionAlarm.TabIndex = 129
        '
        'LabelComConnection
        '
        Me.LabelComConnection.AutoSize = True
    End Sub

End Class
