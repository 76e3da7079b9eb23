Partial Class FrmConfiguration
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart2()
        '
        'LabelBuildInformation
        '
        LabelBuildInformation.Name = "LabelBuildInformation"
        LabelBuildInformation.Size = New System.Drawing.Size(93, 15)
        LabelBuildInformation.TabIndex = 10
        LabelBuildInformation.Text = "Terminal Build: "
        LabelBuildInformation.Visible = False
        '
        'LabelDiallerInformation
        '
        LabelDiallerInformation.AutoSize = True
        LabelDiallerInformation.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelDiallerInformation.Location = New System.Drawing.Point(249, 129)
        LabelDiallerInformation.Name = "LabelDiallerInformation"
        LabelDiallerInformation.Size = New System.Drawing.Size(159, 15)
        LabelDiallerInformation.TabIndex = 0
        LabelDiallerInformation.Text = "Detecting Terminal Model..."
        '
        'GroupBoxPassword
        '
        GroupBoxPassword.Controls.Add(TextBoxPassword)
        GroupBoxPassword.Controls.Add(Label4)
        GroupBoxPassword.Controls.Add(ButtonContinue)
        GroupBoxPassword.Location = New System.Drawing.Point(246, 148)
        GroupBoxPassword.Name = "GroupBoxPassword"
        GroupBoxPassword.Size = New System.Drawing.Size(321, 72)
        GroupBoxPassword.TabIndex = 8
        GroupBoxPassword.TabStop = False
        '
        'TextBoxPassword
        '
        TextBoxPassword.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxPassword.Location = New System.Drawing.Point(6, 40)
        TextBoxPassword.Name = "TextBoxPassword"
        TextBoxPassword.Size = New System.Drawing.Size(202, 21)
        TextBoxPassword.TabIndex = 0
        TextBoxPassword.Text = "factory default"
        '
        'Label4
        '
        Label4.AutoSize = True
        Label4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label4.Location = New System.Drawing.Point(3, 20)
        Label4.Name = "Label4"
        Label4.Size = New System.Drawing.Size(143, 15)
        Label4.TabIndex = 3
        Label4.Text = "Please Enter Password:"
        '
        'ButtonContinue
        '
        ButtonContinue.DialogResult = System.Windows.Forms.DialogResult.Cancel
        ButtonContinue.Enabled = False
        ButtonContinue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonContinue.Location = New System.Drawing.Point(216, 40)
        ButtonContinue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        ButtonContinue.Name = "ButtonContinue"
        ButtonContinue.Size = New System.Drawing.Size(99, 25)
        ButtonContinue.TabIndex = 0
        ButtonContinue.Text = "Continue..."
        ButtonContinue.UseVisualStyleBackColor = True
        '
        'TabPageServiceMode
        '
        TabPageServiceMode.Controls.Add(RadioButtonIRISEsim)
        TabPageServiceMode.Controls.Add(LabelTelraTixLinkInstructions)
        TabPageServiceMode.Controls.Add(LabelTelraTixConnectInstructions)
        TabPageServiceMode.Controls.Add(LabelMode)
        TabPageServiceMode.Controls.Add(RadioButtonTelraTixLinkSim)
        TabPageServiceMode.Controls.Add(RadioButtonTelraTixConnect)
        TabPageServiceMode.Controls.Add(RadioButtonIRISStandard)
        TabPageServiceMode.Controls.Add(ButtonServiceModeContinue)
        TabPageServiceMode.Location = New System.Drawing.Point(4, 24)
        TabPageServiceMode.Name = TABNAME_SERVICEMODE
        TabPageServiceMode.Padding = New System.Windows.Forms.Padding(3)
        TabPageServiceMode.Size = New System.Drawing.Size(1276, 871)
        TabPageServiceMode.TabIndex = 12
        TabPageServiceMode.Text = "Service Mode"
        TabPageServiceMode.UseVisualStyleBackColor = True
        '
        'RadioButtonIRISEsim
        '
        RadioButtonIRISEsim.AutoSize = True
        RadioButtonIRISEsim.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioButtonIRISEsim.Location = New System.Drawing.Point(110, 100)
        RadioButtonIRISEsim.Name = "RadioButtonIRISEsim"
        RadioButtonIRISEsim.Size = New System.Drawing.Size(94, 22)
        RadioButtonIRISEsim.TabIndex = 8
        RadioButtonIRISEsim.TabStop = True
        RadioButtonIRISEsim.Text = "IRIS eSIM"
        RadioButtonIRISEsim.UseVisualStyleBackColor = True
        '
        'LabelTelraTixLinkInstructions
        '
        LabelTelraTixLinkInstructions.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelTelraTixLinkInstructions.Location = New System.Drawing.Point(300, 189)
        LabelTelraTixLinkInstructions.Name = "LabelTelraTixLinkInstructions"
        LabelTelraTixLinkInstructions.Size = New System.Drawing.Size(457, 27)
        LabelTelraTixLinkInstructions.TabIndex = 7
        LabelTelraTixLinkInstructions.Text = "This will set the APN for the LINK SIM card."
        LabelTelraTixLinkInstructions.Visible = False
        '
        'LabelTelraTixConnectInstructions
        '
        LabelTelraTixConnectInstructions.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelTelraTixConnectInstructions.Location = New System.Drawing.Point(300, 126)
        LabelTelraTixConnectInstructions.Name = "LabelTelraTixConnectInstructions"
        LabelTelraTixConnectInstructions.Size = New System.Drawing.Size(457, 62)
        LabelTelraTixConnectInstructions.TabIndex = 6
        LabelTelraTixConnectInstructions.Text = "To use the TelraTix Connect service, please provision the terminal onto the serv" &
    "ice using the Activator App. Contact TelraTix technical support for instructions" &
    "." & vbCrLf
        LabelTelraTixConnectInstructions.Visible = False
        '
        'LabelMode
        '
        LabelMode.AutoSize = True
        LabelMode.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelMode.Location = New System.Drawing.Point(62, 25)
        LabelMode.Name = "LabelMode"
        LabelMode.Size = New System.Drawing.Size(262, 18)
        LabelMode.TabIndex = 5
        LabelMode.Text = "Please select service mode required"
        '
        'RadioButtonTelraTixLinkSim
        '
        RadioButtonTelraTixLinkSim.AutoSize = True
        RadioButtonTelraTixLinkSim.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioButtonTelraTixLinkSim.Location = New System.Drawing.Point(110, 180)
        RadioButtonTelraTixLinkSim.Name = "RadioButtonTelraTixLinkSim"
        RadioButtonTelraTixLinkSim.Size = New System.Drawing.Size(174, 22)
        RadioButtonTelraTixLinkSim.TabIndex = 3
        RadioButtonTelraTixLinkSim.TabStop = True
        RadioButtonTelraTixLinkSim.Text = "TelraTix LINK SIM"
        RadioButtonTelraTixLinkSim.UseVisualStyleBackColor = True
        '
        'RadioButtonTelraTixConnect
        '
        RadioButtonTelraTixConnect.AutoSize = True
        RadioButtonTelraTixConnect.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioButtonTelraTixConnect.Location = New System.Drawing.Point(110, 140)
        RadioButtonTelraTixConnect.Name = "RadioButtonTelraTixConnect"
        RadioButtonTelraTixConnect.Size = New System.Drawing.Size(167, 22)
        RadioButtonTelraTixConnect.TabIndex = 2
        RadioButtonTelraTixConnect.TabStop = True
        RadioButtonTelraTixConnect.Text = "TelraTix Connect"
        RadioButtonTelraTixConnect.UseVisualStyleBackColor = True
        '
        'RadioButtonIRISStandard
        '
        RadioButtonIRISStandard.AutoSize = True
        RadioButtonIRISStandard.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioButtonIRISStandard.Location = New System.Drawing.Point(110, 60)
        RadioButtonIRISStandard.Name = "RadioButtonIRISStandard"
        RadioButtonIRISStandard.Size = New System.Drawing.Size(122, 22)
        RadioButtonIRISStandard.TabIndex = 1
        RadioButtonIRISStandard.TabStop = True
        RadioButtonIRISStandard.Text = "IRIS Standard"
        RadioButtonIRISStandard.UseVisualStyleBackColor = True
        '
        'ButtonServiceModeContinue
        '
        ButtonServiceModeContinue.DialogResult = System.Windows.Forms.DialogResult.Cancel
        ButtonServiceModeContinue.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        ButtonServiceModeContinue.Location = New System.Drawing.Point(110, 241)
        ButtonServiceModeContinue.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        ButtonServiceModeContinue.Name = "ButtonServiceModeContinue"
        ButtonServiceModeContinue.Size = New System.Drawing.Size(99, 25)
        ButtonServiceModeContinue.TabIndex = 0
        ButtonServiceModeContinue.Text = "Continue..."
        ButtonServiceModeContinue.UseVisualStyleBackColor = True
        '
        'TabPageCommunications
        '
        TabPageCommunications.Controls.Add(GroupBoxIncomingTCP)
        TabPageCommunications.Controls.Add(GroupBoxCellularGeneral)
        TabPageCommunications.Controls.Add(GroupBoxComEth2)
        TabPageCommunications.Controls.Add(GroupBoxNetworkInterfaces)
        TabPageCommunications.Controls.Add(GroupBoxIP)
        TabPageCommunications.Controls.Add(GroupBoxARCInformation)
        TabPageCommunications.Controls.Add(GroupBoxWifiInformation)
        TabPageCommunications.Controls.Add(GroupBoxISDNInformation)
        TabPageCommunications.Controls.Add(GroupBoxGPRSInformation)
        TabPageCommunications.Controls.Add(GroupBoxStatus)
        TabPageCommunications.Controls.Add(ButtonUpdateCommunications)
        TabPageCommunications.Controls.Add(ButtonRefreshCommunications)
        TabPageCommunications.Controls.Add(ProgressBarCommunications)
        TabPageCommunications.Location = New System.Drawing.Point(4, 24)
        TabPageCommunications.Name = TABNAME_COMMUNICATIONS
        TabPageCommunications.Padding = New System.Windows.Forms.Padding(3)
        TabPageCommunications.Size = New System.Drawing.Size(1276, 871)
        TabPageCommunications.TabIndex = 0
        TabPageCommunications.Text = "Communications"
        TabPageCommunications.UseVisualStyleBackColor = True
        '
        'GroupBoxIncomingTCP
        '
        GroupBoxIncomingTCP.Controls.Add(LabelIncomingIP_3_IP)
        GroupBoxIncomingTCP.Controls.Add(TextBoxIncomingIP_Subnet_3)
        GroupBoxIncomingTCP.Controls.Add(LabelIncomingIP_Subnet_3)
        GroupBoxIncomingTCP.Controls.Add(LabelIncomingIP_3)
        GroupBoxIncomingTCP.Controls.Add(TextBoxIncomingIP_IP_3)
        GroupBoxIncomingTCP.Controls.Add(LabelIncomingIP_2_IP)
        GroupBoxIncomingTCP.Controls.Add(TextBoxIncomingIP_Subnet_2)
        GroupBoxIncomingTCP.Controls.Add(LabelIncomingIP_Subnet_2)
        GroupBoxIncomingTCP.Controls.Add(LabelIncomingIP_2)
        GroupBoxIncomingTCP.Controls.Add(TextBoxIncomingIP_IP_2)
        GroupBoxIncomingTCP.Controls.Add(LabelIncomingIP_1_IP)
        GroupBoxIncomingTCP.Controls.Add(TextBoxIncomingIPUdlPort)
        GroupBoxIncomingTCP.Controls.Add(LabelIncomingIPUdlPort)
        GroupBoxIncomingTCP.Controls.Add(TextBoxIncomingIP_Subnet_1)
        GroupBoxIncomingTCP.Controls.Add(LabelIncomingIP_Subnet_1)
        GroupBoxIncomingTCP.Controls.Add(LabelIncomingIP_1)
        GroupBoxIncomingTCP.Controls.Add(TextBoxIncomingIP_IP_1)
        GroupBoxIncomingTCP.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBoxIncomingTCP.ForeColor = System.Drawing.Color.CornflowerBlue
        GroupBoxIncomingTCP.Location = New System.Drawing.Point(44, 458)
        GroupBoxIncomingTCP.Name = "GroupBoxIncomingTCP"
        GroupBoxIncomingTCP.Size = New System.Drawing.Size(851, 100)
        GroupBoxIncomingTCP.TabIndex = 48
        GroupBoxIncomingTCP.TabStop = False
        GroupBoxIncomingTCP.Text = "Incoming TCP"
        '
        'LabelIncomingIP_3_IP
        '
        LabelIncomingIP_3_IP.AutoSize = True
        LabelIncomingIP_3_IP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        LabelIncomingIP_3_IP.ForeColor = System.Drawing.Color.Black
        LabelIncomingIP_3_IP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        LabelIncomingIP_3_IP.Location = New System.Drawing.Point(28, 79)
        LabelIncomingIP_3_IP.Name = "LabelIncomingIP_3_IP"
        LabelIncomingIP_3_IP.Size = New System.Drawing.Size(106, 15)
        LabelIncomingIP_3_IP.TabIndex = 96
        LabelIncomingIP_3_IP.Text = "Network Address"
        '
        'TextBoxIncomingIP_Subnet_3
        '
        TextBoxIncomingIP_Subnet_3.BackColor = System.Drawing.SystemColors.Window
        TextBoxIncomingIP_Subnet_3.Cursor = System.Windows.Forms.Cursors.IBeam
        TextBoxIncomingIP_Subnet_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxIncomingIP_Subnet_3.ImeMode = System.Windows.Forms.ImeMode.[On]
        TextBoxIncomingIP_Subnet_3.Location = New System.Drawing.Point(317, 76)
        TextBoxIncomingIP_Subnet_3.Name = "TextBoxIncomingIP_Subnet_3"
        TextBoxIncomingIP_Subnet_3.Size = New System.Drawing.Size(105, 21)
        TextBoxIncomingIP_Subnet_3.TabIndex = 95
        '
        'LabelIncomingIP_Subnet_3
        '
        LabelIncomingIP_Subnet_3.AutoSize = True
        LabelIncomingIP_Subnet_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        LabelIncomingIP_Subnet_3.ForeColor = System.Drawing.Color.Black
        LabelIncomingIP_Subnet_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        LabelIncomingIP_Subnet_3.Location = New System.Drawing.Point(256, 79)
        LabelIncomingIP_Subnet_3.Name = "LabelIncomingIP_Subnet_3"
        LabelIncomingIP_Subnet_3.Size = New System.Drawing.Size(47, 15)
        LabelIncomingIP_Subnet_3.TabIndex = 94
        LabelIncomingIP_Subnet_3.Text = "Subnet"
        '
        'LabelIncomingIP_3
        '
        LabelIncomingIP_3.AutoSize = True
        LabelIncomingIP_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        LabelIncomingIP_3.ForeColor = System.Drawing.Color.Black
        LabelIncomingIP_3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        LabelIncomingIP_3.Location = New System.Drawing.Point(7, 79)
        LabelIncomingIP_3.Name = "LabelIncomingIP_3"
        LabelIncomingIP_3.Size = New System.Drawing.Size(17, 15)
        LabelIncomingIP_3.TabIndex = 92
        LabelIncomingIP_3.Text = "3:"
        '
        'TextBoxIncomingIP_IP_3
        '
        TextBoxIncomingIP_IP_3.BackColor = System.Drawing.SystemColors.Window
        TextBoxIncomingIP_IP_3.Cursor = System.Windows.Forms.Cursors.IBeam
        TextBoxIncomingIP_IP_3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxIncomingIP_IP_3.ImeMode = System.Windows.Forms.ImeMode.[On]
        TextBoxIncomingIP_IP_3.Location = New System.Drawing.Point(136, 76)
        TextBoxIncomingIP_IP_3.Name = "TextBoxIncomingIP_IP_3"
        TextBoxIncomingIP_IP_3.Size = New System.Drawing.Size(105, 21)
        TextBoxIncomingIP_IP_3.TabIndex = 93
        '
        'LabelIncomingIP_2_IP
        '
        LabelIncomingIP_2_IP.AutoSize = True
        LabelIncomingIP_2_IP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        LabelIncomingIP_2_IP.ForeColor = System.Drawing.Color.Black
        LabelIncomingIP_2_IP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        LabelIncomingIP_2_IP.Location = New System.Drawing.Point(28, 52)
        LabelIncomingIP_2_IP.Name = "LabelIncomingIP_2_IP"
        LabelIncomingIP_2_IP.Size = New System.Drawing.Size(106, 15)
        LabelIncomingIP_2_IP.TabIndex = 91
        LabelIncomingIP_2_IP.Text = "Network Address"
        '
        'TextBoxIncomingIP_Subnet_2
        '
        TextBoxIncomingIP_Subnet_2.BackColor = System.Drawing.SystemColors.Window
        TextBoxIncomingIP_Subnet_2.Cursor = System.Windows.Forms.Cursors.IBeam
        TextBoxIncomingIP_Subnet_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxIncomingIP_Subnet_2.ImeMode = System.Windows.Forms.ImeMode.[On]
        TextBoxIncomingIP_Subnet_2.Location = New System.Drawing.Point(317, 49)
        TextBoxIncomingIP_Subnet_2.Name = "TextBoxIncomingIP_Subnet_2"
        TextBoxIncomingIP_Subnet_2.Size = New System.Drawing.Size(105, 21)
        TextBoxIncomingIP_Subnet_2.TabIndex = 90
        '
        'LabelIncomingIP_Subnet_2
        '
        LabelIncomingIP_Subnet_2.AutoSize = True
        LabelIncomingIP_Subnet_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        LabelIncomingIP_Subnet_2.ForeColor = System.Drawing.Color.Black
        LabelIncomingIP_Subnet_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        LabelIncomingIP_Subnet_2.Location = New System.Drawing.Point(256, 52)
        LabelIncomingIP_Subnet_2.Name = "LabelIncomingIP_Subnet_2"
        LabelIncomingIP_Subnet_2.Size = New System.Drawing.Size(47, 15)
        LabelIncomingIP_Subnet_2.TabIndex = 89
        LabelIncomingIP_Subnet_2.Text = "Subnet"
        '
        'LabelIncomingIP_2
        '
        LabelIncomingIP_2.AutoSize = True
        LabelIncomingIP_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        LabelIncomingIP_2.ForeColor = System.Drawing.Color.Black
        LabelIncomingIP_2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        LabelIncomingIP_2.Location = New System.Drawing.Point(7, 52)
        LabelIncomingIP_2.Name = "LabelIncomingIP_2"
        LabelIncomingIP_2.Size = New System.Drawing.Size(17, 15)
        LabelIncomingIP_2.TabIndex = 87
        LabelIncomingIP_2.Text = "2:"
        '
        'TextBoxIncomingIP_IP_2
        '
        TextBoxIncomingIP_IP_2.BackColor = System.Drawing.SystemColors.Window
        TextBoxIncomingIP_IP_2.Cursor = System.Windows.Forms.Cursors.IBeam
        TextBoxIncomingIP_IP_2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxIncomingIP_IP_2.ImeMode = System.Windows.Forms.ImeMode.[On]
        TextBoxIncomingIP_IP_2.Location = New System.Drawing.Point(136, 49)
        TextBoxIncomingIP_IP_2.Name = "TextBoxIncomingIP_IP_2"
        TextBoxIncomingIP_IP_2.Size = New System.Drawing.Size(105, 21)
        TextBoxIncomingIP_IP_2.TabIndex = 88
        '
        'LabelIncomingIP_1_IP
        '
        LabelIncomingIP_1_IP.AutoSize = True
        LabelIncomingIP_1_IP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        LabelIncomingIP_1_IP.ForeColor = System.Drawing.Color.Black
        LabelIncomingIP_1_IP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        LabelIncomingIP_1_IP.Location = New System.Drawing.Point(28, 25)
        LabelIncomingIP_1_IP.Name = "LabelIncomingIP_1_IP"
        LabelIncomingIP_1_IP.Size = New System.Drawing.Size(106, 15)
        LabelIncomingIP_1_IP.TabIndex = 86
        LabelIncomingIP_1_IP.Text = "Network Address"
        '
        'TextBoxIncomingIPUdlPort
        '
        TextBoxIncomingIPUdlPort.BackColor = System.Drawing.SystemColors.Window
        TextBoxIncomingIPUdlPort.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxIncomingIPUdlPort.Location = New System.Drawing.Point(557, 22)
        TextBoxIncomingIPUdlPort.MaxLength = 5
        TextBoxIncomingIPUdlPort.Name = "TextBoxIncomingIPUdlPort"
        TextBoxIncomingIPUdlPort.Size = New System.Drawing.Size(103, 21)
        TextBoxIncomingIPUdlPort.TabIndex = 84
        '
        'LabelIncomingIPUdlPort
        '
        LabelIncomingIPUdlPort.AutoSize = True
        LabelIncomingIPUdlPort.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        LabelIncomingIPUdlPort.ForeColor = System.Drawing.Color.Black
        LabelIncomingIPUdlPort.Location = New System.Drawing.Point(469, 25)
        LabelIncomingIPUdlPort.Name = "LabelIncomingIPUdlPort"
        LabelIncomingIPUdlPort.Size = New System.Drawing.Size(57, 15)
        LabelIncomingIPUdlPort.TabIndex = 85
        LabelIncomingIPUdlPort.Text = "UDL Port"
        '
        'TextBoxIncomingIP_Subnet_1
        '
        TextBoxIncomingIP_Subnet_1.BackColor = System.Drawing.SystemColors.Window
        TextBoxIncomingIP_Subnet_1.Cursor = System.Windows.Forms.Cursors.IBeam
        TextBoxIncomingIP_Subnet_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxIncomingIP_Subnet_1.ImeMode = System.Windows.Forms.ImeMode.[On]
        TextBoxIncomingIP_Subnet_1.Location = New System.Drawing.Point(317, 22)
        TextBoxIncomingIP_Subnet_1.Name = "TextBoxIncomingIP_Subnet_1"
        TextBoxIncomingIP_Subnet_1.Size = New System.Drawing.Size(105, 21)
        TextBoxIncomingIP_Subnet_1.TabIndex = 46
        '
        'LabelIncomingIP_Subnet_1
        '
        LabelIncomingIP_Subnet_1.AutoSize = True
        LabelIncomingIP_Subnet_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        LabelIncomingIP_Subnet_1.ForeColor = System.Drawing.Color.Black
        LabelIncomingIP_Subnet_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        LabelIncomingIP_Subnet_1.Location = New System.Drawing.Point(256, 25)
        LabelIncomingIP_Subnet_1.Name = "LabelIncomingIP_Subnet_1"
        LabelIncomingIP_Subnet_1.Size = New System.Drawing.Size(47, 15)
        LabelIncomingIP_Subnet_1.TabIndex = 45
        LabelIncomingIP_Subnet_1.Text = "Subnet"
        '
        'LabelIncomingIP_1
        '
        LabelIncomingIP_1.AutoSize = True
        LabelIncomingIP_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        LabelIncomingIP_1.ForeColor = System.Drawing.Color.Black
        LabelIncomingIP_1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        LabelIncomingIP_1.Location = New System.Drawing.Point(7, 25)
        LabelIncomingIP_1.Name = "LabelIncomingIP_1"
        LabelIncomingIP_1.Size = New System.Drawing.Size(17, 15)
        LabelIncomingIP_1.TabIndex = 41
        LabelIncomingIP_1.Text = "1:"
        '
        'TextBoxIncomingIP_IP_1
        '
        TextBoxIncomingIP_IP_1.BackColor = System.Drawing.SystemColors.Window
        TextBoxIncomingIP_IP_1.Cursor = System.Windows.Forms.Cursors.IBeam
        TextBoxIncomingIP_IP_1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxIncomingIP_IP_1.ImeMode = System.Windows.Forms.ImeMode.[On]
        TextBoxIncomingIP_IP_1.Location = New System.Drawing.Point(136, 22)
        TextBoxIncomingIP_IP_1.Name = "TextBoxIncomingIP_IP_1"
        TextBoxIncomingIP_IP_1.Size = New System.Drawing.Size(105, 21)
        TextBoxIncomingIP_IP_1.TabIndex = 44
        '
        'GroupBoxCellularGeneral
        '
        GroupBoxCellularGeneral.Controls.Add(TextBoxEsimICC)
        GroupBoxCellularGeneral.Controls.Add(LabeleSimICC)
        GroupBoxCellularGeneral.Controls.Add(TextBoxPlaticSimICC)
        GroupBoxCellularGeneral.Controls.Add(LabelPlasticSimICC)
        GroupBoxCellularGeneral.Controls.Add(Label51)
        GroupBoxCellularGeneral.Controls.Add(TextBoxCellularIP)
        GroupBoxCellularGeneral.Controls.Add(TextBoxSimPin)
        GroupBoxCellularGeneral.Controls.Add(Label19)
        GroupBoxCellularGeneral.Controls.Add(ProgressBarGPRSSignal)
        GroupBoxCellularGeneral.Controls.Add(LabelSimPin)
        GroupBoxCellularGeneral.Controls.Add(LabelGSMRegistration)
        GroupBoxCellularGeneral.Controls.Add(nProgressBarGPRSSignal)
        GroupBoxCellularGeneral.Controls.Add(LabelCellularMode)
        GroupBoxCellularGeneral.Controls.Add(ComboBoxCellularMode)
        GroupBoxCellularGeneral.Controls.Add(CheckBoxRoaming)
        GroupBoxCellularGeneral.Location = New System.Drawing.Point(303, 202)
        GroupBoxCellularGeneral.Name = "GroupBoxCellularGeneral"
        GroupBoxCellularGeneral.Size = New System.Drawing.Size(189, 255)
        GroupBoxCellularGeneral.TabIndex = 5
        GroupBoxCellularGeneral.TabStop = False
        '
        'TextBoxEsimICC
        '
        TextBoxEsimICC.BackColor = System.Drawing.SystemColors.Window
        TextBoxEsimICC.Cursor = System.Windows.Forms.Cursors.IBeam
        TextBoxEsimICC.Enabled = False
        TextBoxEsimICC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxEsimICC.ImeMode = System.Windows.Forms.ImeMode.[On]
        TextBoxEsimICC.Location = New System.Drawing.Point(5, 229)
        TextBoxEsimICC.Name = "TextBoxEsimICC"
        TextBoxEsimICC.Size = New System.Drawing.Size(179, 21)
        TextBoxEsimICC.TabIndex = 54
        '
        'LabeleSimICC
        '
        LabeleSimICC.AutoSize = True
        LabeleSimICC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        LabeleSimICC.ForeColor = System.Drawing.Color.Black
        LabeleSimICC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        LabeleSimICC.Location = New System.Drawing.Point(6, 211)
        LabeleSimICC.Name = "LabeleSimICC"
        LabeleSimICC.Size = New System.Drawing.Size(57, 15)
        LabeleSimICC.TabIndex = 45
        LabeleSimICC.Text = "eSIM ICC"
        '
        'TextBoxPlaticSimICC
        '
        TextBoxPlaticSimICC.BackColor = System.Drawing.SystemColors.Window
        TextBoxPlaticSimICC.Cursor = System.Windows.Forms.Cursors.IBeam
        TextBoxPlaticSimICC.Enabled = False
        TextBoxPlaticSimICC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxPlaticSimICC.ImeMode = System.Windows.Forms.ImeMode.[On]
        TextBoxPlaticSimICC.Location = New System.Drawing.Point(6, 189)
        TextBoxPlaticSimICC.Name = "TextBoxPlaticSimICC"
        TextBoxPlaticSimICC.Size = New System.Drawing.Size(179, 21)
        TextBoxPlaticSimICC.TabIndex = 53
        '
        'LabelPlasticSimICC
        '
        LabelPlasticSimICC.AutoSize = True
        LabelPlasticSimICC.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        LabelPlasticSimICC.ForeColor = System.Drawing.Color.Black
        LabelPlasticSimICC.ImeMode = System.Windows.Forms.ImeMode.NoControl
        LabelPlasticSimICC.Location = New System.Drawing.Point(6, 171)
        LabelPlasticSimICC.Name = "LabelPlasticSimICC"
        LabelPlasticSimICC.Size = New System.Drawing.Size(92, 15)
        LabelPlasticSimICC.TabIndex = 44
        LabelPlasticSimICC.Text = "Plastic SIM ICC"
        '
        'Label51
        '
        Label51.AutoSize = True
        Label51.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Label51.ForeColor = System.Drawing.Color.Black
        Label51.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label51.Location = New System.Drawing.Point(6, 130)
        Label51.Name = "Label51"
        Label51.Size = New System.Drawing.Size(69, 15)
        Label51.TabIndex = 41
        Label51.Text = "IP Address"
        '
        'TextBoxCellularIP
        '
        TextBoxCellularIP.BackColor = System.Drawing.SystemColors.Window
        TextBoxCellularIP.Cursor = System.Windows.Forms.Cursors.IBeam
        TextBoxCellularIP.Enabled = False
        TextBoxCellularIP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxCellularIP.ImeMode = System.Windows.Forms.ImeMode.[On]
        TextBoxCellularIP.Location = New System.Drawing.Point(6, 147)
        TextBoxCellularIP.Name = "TextBoxCellularIP"
        TextBoxCellularIP.Size = New System.Drawing.Size(179, 21)
        TextBoxCellularIP.TabIndex = 52
        '
        'TextBoxSimPin
        '
        TextBoxSimPin.BackColor = System.Drawing.SystemColors.Window
        TextBoxSimPin.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxSimPin.Location = New System.Drawing.Point(6, 25)
        TextBoxSimPin.Name = "TextBoxSimPin"
        TextBoxSimPin.Size = New System.Drawing.Size(179, 21)
        TextBoxSimPin.TabIndex = 2
        '
        'Label19
        '
        Label19.AutoSize = True
        Label19.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Label19.ForeColor = System.Drawing.Color.Black
        Label19.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label19.Location = New System.Drawing.Point(6, 90)
        Label19.Name = "Label19"
        Label19.Size = New System.Drawing.Size(62, 15)
        Label19.TabIndex = 13
        Label19.Text = "Signal Str"
        '
        'ProgressBarGPRSSignal
        '
        ProgressBarGPRSSignal.Cursor = System.Windows.Forms.Cursors.Default
        ProgressBarGPRSSignal.Enabled = False
        ProgressBarGPRSSignal.ImeMode = System.Windows.Forms.ImeMode.NoControl
        ProgressBarGPRSSignal.Location = New System.Drawing.Point(6, 107)
        ProgressBarGPRSSignal.Maximum = 31
        ProgressBarGPRSSignal.Name = "ProgressBarGPRSSignal"
        ProgressBarGPRSSignal.Size = New System.Drawing.Size(178, 20)
        ProgressBarGPRSSignal.Step = 1
        ProgressBarGPRSSignal.TabIndex = 47
        ProgressBarGPRSSignal.Visible = False
        '
        'LabelSimPin
        '
        LabelSimPin.AutoSize = True
        LabelSimPin.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelSimPin.ForeColor = System.Drawing.Color.Black
        LabelSimPin.ImeMode = System.Windows.Forms.ImeMode.NoControl
        LabelSimPin.Location = New System.Drawing.Point(6, 10)
        LabelSimPin.Name = "LabelSimPin"
        LabelSimPin.Size = New System.Drawing.Size(155, 15)
        LabelSimPin.TabIndex = 51
        LabelSimPin.Text = "SIM Pin ( up to 8 numbers)"
        '
        'LabelGSMRegistration
        '
        LabelGSMRegistration.AutoSize = True
        LabelGSMRegistration.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelGSMRegistration.ForeColor = System.Drawing.Color.Black
        LabelGSMRegistration.Location = New System.Drawing.Point(67, 90)
        LabelGSMRegistration.Name = "LabelGSMRegistration"
        LabelGSMRegistration.Size = New System.Drawing.Size(89, 15)
        LabelGSMRegistration.TabIndex = 45
        LabelGSMRegistration.Text = "(Unregistered)"
        '
        'LabelCellularMode
        '
        LabelCellularMode.AutoSize = True
        LabelCellularMode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        LabelCellularMode.ForeColor = System.Drawing.Color.Black
        LabelCellularMode.ImeMode = System.Windows.Forms.ImeMode.NoControl
        LabelCellularMode.Location = New System.Drawing.Point(6, 47)
        LabelCellularMode.Name = "LabelCellularMode"
        LabelCellularMode.Size = New System.Drawing.Size(84, 15)
        LabelCellularMode.TabIndex = 49
        LabelCellularMode.Text = "Cellular Mode"
        '
        'ComboBoxCellularMode
        '
        ComboBoxCellularMode.DisplayMember = "value"
        ComboBoxCellularMode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBoxCellularMode.FormattingEnabled = True
        ComboBoxCellularMode.ItemHeight = 15
        ComboBoxCellularMode.Location = New System.Drawing.Point(6, 64)
        ComboBoxCellularMode.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        ComboBoxCellularMode.Name = "ComboBoxCellularMode"
        ComboBoxCellularMode.Size = New System.Drawing.Size(179, 23)
        ComboBoxCellularMode.TabIndex = 5
        ComboBoxCellularMode.ValueMember = "key"
        '
        'CheckBoxRoaming
        '
        CheckBoxRoaming.AutoSize = True
        CheckBoxRoaming.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        CheckBoxRoaming.ForeColor = System.Drawing.Color.Black
        CheckBoxRoaming.Location = New System.Drawing.Point(6, 65)
        CheckBoxRoaming.Name = "CheckBoxRoaming"
        CheckBoxRoaming.Size = New System.Drawing.Size(176, 19)
        CheckBoxRoaming.TabIndex = 46
        CheckBoxRoaming.Text = "Enable Enhanced Roaming"
        CheckBoxRoaming.UseVisualStyleBackColor = True
        '
        'GroupBoxComEth2
        '
        GroupBoxComEth2.Controls.Add(RadioButtonEth2Manual)
        GroupBoxComEth2.Controls.Add(RadioButtonEth2DHCP)
        GroupBoxComEth2.Controls.Add(TextBoxEth2SubNetMask)
        GroupBoxComEth2.Controls.Add(LabelEth2SubNetMask)
        GroupBoxComEth2.Controls.Add(TextBoxEth2CellularIP)
        GroupBoxComEth2.Controls.Add(LabelEth2CellularIP)
        GroupBoxComEth2.Controls.Add(ComboBoxEth2Mode)
        GroupBoxComEth2.Controls.Add(LabelEth2Mode)
        GroupBoxComEth2.Controls.Add(TextBoxEth2IP)
        GroupBoxComEth2.Controls.Add(LabelEth2Ip)
        GroupBoxComEth2.Controls.Add(TextBoxEth2ClientIP)
        GroupBoxComEth2.Controls.Add(LabelEth2ClientIP)
        GroupBoxComEth2.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBoxComEth2.ForeColor = System.Drawing.Color.CornflowerBlue
        GroupBoxComEth2.Location = New System.Drawing.Point(156, 169)
        GroupBoxComEth2.Name = "GroupBoxComEth2"
        GroupBoxComEth2.Size = New System.Drawing.Size(142, 288)
        GroupBoxComEth2.TabIndex = 3
        GroupBoxComEth2.TabStop = False
        GroupBoxComEth2.Text = "Eth 2"
        '
        'RadioButtonEth2Manual
        '
        RadioButtonEth2Manual.AutoSize = True
        RadioButtonEth2Manual.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        RadioButtonEth2Manual.ForeColor = System.Drawing.Color.Black
        RadioButtonEth2Manual.ImeMode = System.Windows.Forms.ImeMode.NoControl
        RadioButtonEth2Manual.Location = New System.Drawing.Point(6, 246)
        RadioButtonEth2Manual.Name = "RadioButtonEth2Manual"
        RadioButtonEth2Manual.Size = New System.Drawing.Size(98, 19)
        RadioButtonEth2Manual.TabIndex = 6
        RadioButtonEth2Manual.Text = "Manual Entry"
        RadioButtonEth2Manual.UseVisualStyleBackColor = True
        '
        'RadioButtonEth2DHCP
        '
        RadioButtonEth2DHCP.AutoSize = True
        RadioButtonEth2DHCP.FlatAppearance.BorderColor = System.Drawing.Color.White
        RadioButtonEth2DHCP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        RadioButtonEth2DHCP.ForeColor = System.Drawing.Color.Black
        RadioButtonEth2DHCP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        RadioButtonEth2DHCP.Location = New System.Drawing.Point(6, 226)
        RadioButtonEth2DHCP.Name = "RadioButtonEth2DHCP"
        RadioButtonEth2DHCP.Size = New System.Drawing.Size(98, 19)
        RadioButtonEth2DHCP.TabIndex = 5
        RadioButtonEth2DHCP.Text = "DHCP Server"
        RadioButtonEth2DHCP.UseVisualStyleBackColor = True
        '
        'TextBoxEth2SubNetMask
        '
        TextBoxEth2SubNetMask.BackColor = System.Drawing.SystemColors.Window
        TextBoxEth2SubNetMask.Enabled = False
        TextBoxEth2SubNetMask.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxEth2SubNetMask.Location = New System.Drawing.Point(6, 122)
        TextBoxEth2SubNetMask.Name = "TextBoxEth2SubNetMask"
        TextBoxEth2SubNetMask.Size = New System.Drawing.Size(98, 21)
        TextBoxEth2SubNetMask.TabIndex = 2
        TextBoxEth2SubNetMask.Text = "255.255.255.0"
        '
        'LabelEth2SubNetMask
        '
        LabelEth2SubNetMask.AutoSize = True
        LabelEth2SubNetMask.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        LabelEth2SubNetMask.ForeColor = System.Drawing.Color.Black
        LabelEth2SubNetMask.ImeMode = System.Windows.Forms.ImeMode.NoControl
        LabelEth2SubNetMask.Location = New System.Drawing.Point(6, 105)
        LabelEth2SubNetMask.Name = "LabelEth2SubNetMask"
        LabelEth2SubNetMask.Size = New System.Drawing.Size(85, 15)
        LabelEth2SubNetMask.TabIndex = 40
        LabelEth2SubNetMask.Text = "Sub Net Mask"
        '
        'TextBoxEth2CellularIP
        '
        TextBoxEth2CellularIP.BackColor = System.Drawing.SystemColors.Window
        TextBoxEth2CellularIP.Cursor = System.Windows.Forms.Cursors.IBeam
        TextBoxEth2CellularIP.Enabled = False
        TextBoxEth2CellularIP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxEth2CellularIP.ImeMode = System.Windows.Forms.ImeMode.[On]
        TextBoxEth2CellularIP.Location = New System.Drawing.Point(6, 162)
        TextBoxEth2CellularIP.Name = "TextBoxEth2CellularIP"
        TextBoxEth2CellularIP.Size = New System.Drawing.Size(98, 21)
        TextBoxEth2CellularIP.TabIndex = 3
        '
        'LabelEth2CellularIP
        '
        LabelEth2CellularIP.AutoSize = True
        LabelEth2CellularIP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        LabelEth2CellularIP.ForeColor = System.Drawing.Color.Black
        LabelEth2CellularIP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        LabelEth2CellularIP.Location = New System.Drawing.Point(6, 146)
        LabelEth2CellularIP.Name = "LabelEth2CellularIP"
        LabelEth2CellularIP.Size = New System.Drawing.Size(42, 15)
        LabelEth2CellularIP.TabIndex = 38
        LabelEth2CellularIP.Text = "Cell IP"
        '
        'ComboBoxEth2Mode
        '
        ComboBoxEth2Mode.DisplayMember = "value"
        ComboBoxEth2Mode.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        ComboBoxEth2Mode.FormattingEnabled = True
        ComboBoxEth2Mode.Location = New System.Drawing.Point(6, 38)
        ComboBoxEth2Mode.Margin = New System.Windows.Forms.Padding(2, 1, 2, 1)
        ComboBoxEth2Mode.Name = "ComboBoxEth2Mode"
        ComboBoxEth2Mode.Size = New System.Drawing.Size(132, 24)
        ComboBoxEth2Mode.TabIndex = 0
        ComboBoxEth2Mode.ValueMember = "key"
        '
        'LabelEth2Mode
        '
        LabelEth2Mode.AutoSize = True
        LabelEth2Mode.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        LabelEth2Mode.ForeColor = System.Drawing.Color.Black
        LabelEth2Mode.ImeMode = System.Windows.Forms.ImeMode.NoControl
        LabelEth2Mode.Location = New System.Drawing.Point(6, 22)
        LabelEth2Mode.Name = "LabelEth2Mode"
        LabelEth2Mode.Size = New System.Drawing.Size(38, 15)
        LabelEth2Mode.TabIndex = 36
        LabelEth2Mode.Text = "Mode"
        '
        'TextBoxEth2IP
        '
        TextBoxEth2IP.BackColor = System.Drawing.SystemColors.Window
        TextBoxEth2IP.Cursor = System.Windows.Forms.Cursors.IBeam
        TextBoxEth2IP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxEth2IP.ImeMode = System.Windows.Forms.ImeMode.[On]
        TextBoxEth2IP.Location = New System.Drawing.Point(6, 82)
        TextBoxEth2IP.Name = "TextBoxEth2IP"
        TextBoxEth2IP.Size = New System.Drawing.Size(98, 21)
        TextBoxEth2IP.TabIndex = 1
        '
        'LabelEth2Ip
        '
        LabelEth2Ip.AutoSize = True
        LabelEth2Ip.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        LabelEth2Ip.ForeColor = System.Drawing.Color.Black
        LabelEth2Ip.ImeMode = System.Windows.Forms.ImeMode.NoControl
        LabelEth2Ip.Location = New System.Drawing.Point(6, 66)
        LabelEth2Ip.Name = "LabelEth2Ip"
        LabelEth2Ip.Size = New System.Drawing.Size(69, 15)
        LabelEth2Ip.TabIndex = 32
        LabelEth2Ip.Text = "IP Address"
        '
        'TextBoxEth2ClientIP
        '
        TextBoxEth2ClientIP.BackColor = System.Drawing.SystemColors.Window
        TextBoxEth2ClientIP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxEth2ClientIP.Location = New System.Drawing.Point(6, 202)
        TextBoxEth2ClientIP.Name = "TextBoxEth2ClientIP"
        TextBoxEth2ClientIP.Size = New System.Drawing.Size(98, 21)
        TextBoxEth2ClientIP.TabIndex = 4
        '
        'LabelEth2ClientIP
        '
        LabelEth2ClientIP.AutoSize = True
        LabelEth2ClientIP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        LabelEth2ClientIP.ForeColor = System.Drawing.Color.Black
        LabelEth2ClientIP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        LabelEth2ClientIP.Location = New System.Drawing.Point(6, 186)
        LabelEth2ClientIP.Name = "LabelEth2ClientIP"
        LabelEth2ClientIP.Size = New System.Drawing.Size(53, 15)
        LabelEth2ClientIP.TabIndex = 35
        LabelEth2ClientIP.Text = "Client IP"
        '
        'GroupBoxNetworkInterfaces
        '
        GroupBoxNetworkInterfaces.Controls.Add(LabelEthOrWifi)
        GroupBoxNetworkInterfaces.Controls.Add(CheckBoxWiFiPath)
        GroupBoxNetworkInterfaces.Controls.Add(CheckBoxPSTNPath)
        GroupBoxNetworkInterfaces.Controls.Add(CheckBoxGPRSPath)
        GroupBoxNetworkInterfaces.Controls.Add(CheckBoxEthernetPath)
        GroupBoxNetworkInterfaces.Controls.Add(LabelGSMOnly)
        GroupBoxNetworkInterfaces.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBoxNetworkInterfaces.ForeColor = System.Drawing.Color.CornflowerBlue
        GroupBoxNetworkInterfaces.Location = New System.Drawing.Point(691, 13)
        GroupBoxNetworkInterfaces.Name = "GroupBoxNetworkInterfaces"
        GroupBoxNetworkInterfaces.Size = New System.Drawing.Size(204, 135)
        GroupBoxNetworkInterfaces.TabIndex = 8
        GroupBoxNetworkInterfaces.TabStop = False
        GroupBoxNetworkInterfaces.Text = "Alarm Network Paths"
        '
        'LabelEthOrWifi
        '
        LabelEthOrWifi.AutoSize = True
        LabelEthOrWifi.Location = New System.Drawing.Point(51, 36)
        LabelEthOrWifi.Name = "LabelEthOrWifi"
        LabelEthOrWifi.Size = New System.Drawing.Size(23, 18)
        LabelEthOrWifi.TabIndex = 5
        LabelEthOrWifi.Text = "or"
        '
        'CheckBoxWiFiPath
        '
        CheckBoxWiFiPath.AutoSize = True
        CheckBoxWiFiPath.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        CheckBoxWiFiPath.ForeColor = System.Drawing.Color.Black
        CheckBoxWiFiPath.Location = New System.Drawing.Point(12, 53)
        CheckBoxWiFiPath.Name = "CheckBoxWiFiPath"
        CheckBoxWiFiPath.Size = New System.Drawing.Size(91, 19)
        CheckBoxWiFiPath.TabIndex = 1
        CheckBoxWiFiPath.Text = "Enable WiFi"
        CheckBoxWiFiPath.UseVisualStyleBackColor = True
        '
        'CheckBoxPSTNPath
        '
        CheckBoxPSTNPath.AutoSize = True
        CheckBoxPSTNPath.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        CheckBoxPSTNPath.ForeColor = System.Drawing.Color.Black
        CheckBoxPSTNPath.Location = New System.Drawing.Point(12, 113)
        CheckBoxPSTNPath.Name = "CheckBoxPSTNPath"
        CheckBoxPSTNPath.Size = New System.Drawing.Size(98, 19)
        CheckBoxPSTNPath.TabIndex = 3
        CheckBoxPSTNPath.Text = "Enable PSTN"
        CheckBoxPSTNPath.UseVisualStyleBackColor = True
        '
        'CheckBoxGPRSPath
        '
        CheckBoxGPRSPath.AutoSize = True
        CheckBoxGPRSPath.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        CheckBoxGPRSPath.ForeColor = System.Drawing.Color.Black
        CheckBoxGPRSPath.Location = New System.Drawing.Point(12, 83)
        CheckBoxGPRSPath.Name = "CheckBoxGPRSPath"
        CheckBoxGPRSPath.Size = New System.Drawing.Size(110, 19)
        CheckBoxGPRSPath.TabIndex = 2
        CheckBoxGPRSPath.Text = "Enable Cellular"
        CheckBoxGPRSPath.UseVisualStyleBackColor = True
        '
        'CheckBoxEthernetPath
        '
        CheckBoxEthernetPath.AutoSize = True
        CheckBoxEthernetPath.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        CheckBoxEthernetPath.ForeColor = System.Drawing.Color.Black
        CheckBoxEthernetPath.Location = New System.Drawing.Point(12, 21)
        CheckBoxEthernetPath.Name = "CheckBoxEthernetPath"
        CheckBoxEthernetPath.Size = New System.Drawing.Size(115, 19)
        CheckBoxEthernetPath.TabIndex = 0
        CheckBoxEthernetPath.Text = "Enable Ethernet"
        CheckBoxEthernetPath.UseVisualStyleBackColor = True
        '
        'LabelGSMOnly
        '
        LabelGSMOnly.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        LabelGSMOnly.ForeColor = System.Drawing.Color.Red
        LabelGSMOnly.Location = New System.Drawing.Point(118, 74)
        LabelGSMOnly.Name = "LabelGSMOnly"
        LabelGSMOnly.Size = New System.Drawing.Size(71, 40)
        LabelGSMOnly.TabIndex = 0
        LabelGSMOnly.Text = "Voice/SMS Only"
        LabelGSMOnly.Visible = False
        '
        'GroupBoxIP
        '
        GroupBoxIP.Controls.Add(Label1)
        GroupBoxIP.Controls.Add(TextBoxEth1MacAddress)
        GroupBoxIP.Controls.Add(Label2)
        GroupBoxIP.Controls.Add(RadioButtonEth1Manual)
        GroupBoxIP.Controls.Add(TextBoxEth1IP)
        GroupBoxIP.Controls.Add(TextBoxEth1Subnet)
        GroupBoxIP.Controls.Add(RadioButtonEth1DHCP)
        GroupBoxIP.Controls.Add(TextBoxEth1Gateway)
        GroupBoxIP.Controls.Add(Label3)
        GroupBoxIP.Controls.Add(Label5)
        GroupBoxIP.Font = New System.Drawing.Font("Arial", 11.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBoxIP.ForeColor = System.Drawing.Color.CornflowerBlue
        GroupBoxIP.Location = New System.Drawing.Point(44, 169)
        GroupBoxIP.Name = "GroupBoxIP"
        GroupBoxIP.Size = New System.Drawing.Size(109, 288)
        GroupBoxIP.TabIndex = 2
        GroupBoxIP.TabStop = False
        GroupBoxIP.Text = "Eth 1"
        '
        'Label1
        '
        Label1.AutoSize = True
        Label1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Label1.ForeColor = System.Drawing.Color.Black
        Label1.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label1.Location = New System.Drawing.Point(6, 22)
        Label1.Name = "Label1"
        Label1.Size = New System.Drawing.Size(69, 15)
        Label1.TabIndex = 32
        Label1.Text = "IP Address"
        '
        'TextBoxEth1MacAddress
        '
        TextBoxEth1MacAddress.BackColor = System.Drawing.SystemColors.InactiveBorder
        TextBoxEth1MacAddress.Enabled = False
        TextBoxEth1MacAddress.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxEth1MacAddress.ForeColor = System.Drawing.Color.Black
        TextBoxEth1MacAddress.Location = New System.Drawing.Point(6, 162)
        TextBoxEth1MacAddress.Name = "TextBoxEth1MacAddress"
        TextBoxEth1MacAddress.ReadOnly = True
        TextBoxEth1MacAddress.Size = New System.Drawing.Size(98, 21)
        TextBoxEth1MacAddress.TabIndex = 3
        '
        'Label2
        '
        Label2.AutoSize = True
        Label2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Label2.ForeColor = System.Drawing.Color.Black
        Label2.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label2.Location = New System.Drawing.Point(6, 66)
        Label2.Name = "Label2"
        Label2.Size = New System.Drawing.Size(81, 15)
        Label2.TabIndex = 35
        Label2.Text = "Subnet Mask"
        '
        'RadioButtonEth1Manual
        '
        RadioButtonEth1Manual.AutoSize = True
        RadioButtonEth1Manual.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        RadioButtonEth1Manual.ForeColor = System.Drawing.Color.Black
        RadioButtonEth1Manual.ImeMode = System.Windows.Forms.ImeMode.NoControl
        RadioButtonEth1Manual.Location = New System.Drawing.Point(6, 207)
        RadioButtonEth1Manual.Name = "RadioButtonEth1Manual"
        RadioButtonEth1Manual.Size = New System.Drawing.Size(98, 19)
        RadioButtonEth1Manual.TabIndex = 5
        RadioButtonEth1Manual.Text = "Manual Entry"
        RadioButtonEth1Manual.UseVisualStyleBackColor = True
        '
        'TextBoxEth1IP
        '
        TextBoxEth1IP.BackColor = System.Drawing.SystemColors.Window
        TextBoxEth1IP.Cursor = System.Windows.Forms.Cursors.IBeam
        TextBoxEth1IP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxEth1IP.ImeMode = System.Windows.Forms.ImeMode.[On]
        TextBoxEth1IP.Location = New System.Drawing.Point(6, 38)
        TextBoxEth1IP.Name = "TextBoxEth1IP"
        TextBoxEth1IP.Size = New System.Drawing.Size(98, 21)
        TextBoxEth1IP.TabIndex = 0
        '
        'TextBoxEth1Subnet
        '
        TextBoxEth1Subnet.BackColor = System.Drawing.SystemColors.Window
        TextBoxEth1Subnet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxEth1Subnet.Location = New System.Drawing.Point(6, 82)
        TextBoxEth1Subnet.Name = "TextBoxEth1Subnet"
        TextBoxEth1Subnet.Size = New System.Drawing.Size(98, 21)
        TextBoxEth1Subnet.TabIndex = 1
        '
        'RadioButtonEth1DHCP
        '
        RadioButtonEth1DHCP.AutoSize = True
        RadioButtonEth1DHCP.FlatAppearance.BorderColor = System.Drawing.Color.White
        RadioButtonEth1DHCP.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        RadioButtonEth1DHCP.ForeColor = System.Drawing.Color.Black
        RadioButtonEth1DHCP.ImeMode = System.Windows.Forms.ImeMode.NoControl
        RadioButtonEth1DHCP.Location = New System.Drawing.Point(6, 186)
        RadioButtonEth1DHCP.Name = "RadioButtonEth1DHCP"
        RadioButtonEth1DHCP.Size = New System.Drawing.Size(57, 19)
        RadioButtonEth1DHCP.TabIndex = 4
        RadioButtonEth1DHCP.Text = "DHCP"
        RadioButtonEth1DHCP.UseVisualStyleBackColor = True
        '
        'TextBoxEth1Gateway
        '
        TextBoxEth1Gateway.BackColor = System.Drawing.SystemColors.Window
        TextBoxEth1Gateway.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        TextBoxEth1Gateway.Location = New System.Drawing.Point(6, 122)
        TextBoxEth1Gateway.Name = "TextBoxEth1Gateway"
        TextBoxEth1Gateway.Size = New System.Drawing.Size(98, 21)
        TextBoxEth1Gateway.TabIndex = 2
        '
        'Label3
        '
        Label3.AutoSize = True
        Label3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Label3.ForeColor = System.Drawing.Color.Black
        Label3.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label3.Location = New System.Drawing.Point(6, 105)
        Label3.Name = "Label3"
        Label3.Size = New System.Drawing.Size(56, 15)
        Label3.TabIndex = 37
        Label3.Text = "Gateway"
        '
        'Label5
        '
        Label5.AutoSize = True
        Label5.BackColor = System.Drawing.Color.Transparent
        Label5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Label5.ForeColor = System.Drawing.Color.Black
        Label5.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label5.Location = New System.Drawing.Point(6, 146)
        Label5.Name = "Label5"
        Label5.Size = New System.Drawing.Size(84, 15)
        Label5.TabIndex = 40
        Label5.Text = "MAC Address"
        '
        'GroupBoxARCInformation
        '
        GroupBoxARCInformation.Controls.Add(RadioButtonDc09)
        GroupBoxARCInformation.Controls.Add(Label9)
        GroupBoxARCInformation.Controls.Add(RadioButtonIris)
        GroupBoxARCInformation.Controls.Add(LabelDc09TxNote)
        GroupBoxARCInformation.Controls.Add(LabelAlarmTxProtocol)
        GroupBoxARCInformation.Controls.Add(TextBoxAccountName)
        GroupBoxARCInformation.Controls.Add(TextBoxIrisArcIP)
        GroupBoxARCInformation.Controls.Add(LabelIrisArcIP)
        GroupBoxARCInformation.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        GroupBoxARCInformation.ForeColor = System.Drawing.Color.CornflowerBlue
        GroupBoxARCInformation.Location = New System.Drawing.Point(44, 4)
        GroupBoxARCInformation.Name = "GroupBoxARCInformation"
        GroupBoxARCInformation.Size = New System.Drawing.Size(254, 164)
        GroupBoxARCInformation.TabIndex = 1
        GroupBoxARCInformation.TabStop = False
        GroupBoxARCInformation.Text = "Alarm Panel Information"
        '
        'RadioButtonDc09
        '
        RadioButtonDc09.AutoSize = True
        RadioButtonDc09.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioButtonDc09.ForeColor = System.Drawing.Color.Black
        RadioButtonDc09.Location = New System.Drawing.Point(76, 45)
        RadioButtonDc09.Name = "RadioButtonDc09"
        RadioButtonDc09.Size = New System.Drawing.Size(59, 19)
        RadioButtonDc09.TabIndex = 53
        RadioButtonDc09.TabStop = True
        RadioButtonDc09.Text = "DC-09"
        RadioButtonDc09.UseVisualStyleBackColor = True
        '
        'Label9
        '
        Label9.AutoSize = True
        Label9.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Label9.ForeColor = System.Drawing.Color.Black
        Label9.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Label9.Location = New System.Drawing.Point(6, 72)
        Label9.Name = "Label9"
        Label9.Size = New System.Drawing.Size(144, 15)
        Label9.TabIndex = 0
        Label9.Text = "Account Name / Number"
        '
        'RadioButtonIris
        '
        RadioButtonIris.AutoSize = True
        RadioButtonIris.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        RadioButtonIris.ForeColor = System.Drawing.Color.Black
        RadioButtonIris.Location = New System.Drawing.Point(10, 45)
        RadioButtonIris.Name = "RadioButtonIris"
        RadioButtonIris.Size = New System.Drawing.Size(43, 19)
        RadioButtonIris.TabIndex = 52
        RadioButtonIris.TabStop = True
        RadioButtonIris.Text = "Iris"
        RadioButtonIris.UseVisualStyleBackColor = True
        '
        'LabelDc09TxNote
        '
        LabelDc09TxNote.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        LabelDc09TxNote.ForeColor = System.Drawing.Color.Black
        LabelDc09TxNote.ImeMode = System.Windows.Forms.ImeMode.NoControl
        LabelDc09TxNote.Location = New System.Drawing.Point(147, 40)
        LabelDc09TxNote.Name = "LabelDc09TxNote"
        LabelDc09TxNote.Size = New System.Drawing.Size(101, 32)
        LabelDc09TxNote.TabIndex = 51
        LabelDc09TxNote.Text = "See DC-09 Tab for settings."
        '
        'LabelAlarmTxProtocol
        '
        LabelAlarmTxProtocol.AutoSize = True
        LabelAlarmTxProtocol.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        LabelAlarmTxProtocol.ForeColor = System.Drawing.Color.Black
    End Sub

End Class
