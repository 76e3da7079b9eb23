Partial Public Class FrmConfiguration
    Inherits System.Windows.Forms.Form

    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart6()
        '
        'LabelComConnection
        '
        Me.LabelComConnection.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelComConnection.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LabelComConnection.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelComConnection.Location = New System.Drawing.Point(16, 481)
        Me.LabelComConnection.Name = "LabelComConnection"
        Me.LabelComConnection.Size = New System.Drawing.Size(159, 18)
        Me.LabelComConnection.TabIndex = 128
        Me.LabelComConnection.Text = "Com/TTL Connection"
        '
        'CheckBoxRS2322ConnectionMessageEnabled
        '
        Me.CheckBoxRS2322ConnectionMessageEnabled.AutoSize = True
        Me.CheckBoxRS2322ConnectionMessageEnabled.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxRS2322ConnectionMessageEnabled.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.CheckBoxRS2322ConnectionMessageEnabled.Location = New System.Drawing.Point(916, 453)
        Me.CheckBoxRS2322ConnectionMessageEnabled.Name = "CheckBoxRS2322ConnectionMessageEnabled"
        Me.CheckBoxRS2322ConnectionMessageEnabled.Size = New System.Drawing.Size(153, 22)
        Me.CheckBoxRS2322ConnectionMessageEnabled.TabIndex = 127
        Me.CheckBoxRS2322ConnectionMessageEnabled.Text = "Message Enabled"
        Me.CheckBoxRS2322ConnectionMessageEnabled.UseVisualStyleBackColor = True
        '
        'TextBoxRS2322ConnectionRestore
        '
        Me.TextBoxRS2322ConnectionRestore.Location = New System.Drawing.Point(550, 453)
        Me.TextBoxRS2322ConnectionRestore.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxRS2322ConnectionRestore.MaxLength = 64
        Me.TextBoxRS2322ConnectionRestore.Name = "TextBoxRS2322ConnectionRestore"
        Me.TextBoxRS2322ConnectionRestore.Size = New System.Drawing.Size(350, 21)
        Me.TextBoxRS2322ConnectionRestore.TabIndex = 126
        '
        'TextBoxRS2322ConnectionAlarm
        '
        Me.TextBoxRS2322ConnectionAlarm.Location = New System.Drawing.Point(187, 453)
        Me.TextBoxRS2322ConnectionAlarm.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxRS2322ConnectionAlarm.MaxLength = 64
        Me.TextBoxRS2322ConnectionAlarm.Name = "TextBoxRS2322ConnectionAlarm"
        Me.TextBoxRS2322ConnectionAlarm.Size = New System.Drawing.Size(350, 21)
        Me.TextBoxRS2322ConnectionAlarm.TabIndex = 125
        '
        'LabelRS2322Connection
        '
        Me.LabelRS2322Connection.AutoSize = True
        Me.LabelRS2322Connection.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRS2322Connection.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LabelRS2322Connection.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelRS2322Connection.Location = New System.Drawing.Point(16, 451)
        Me.LabelRS2322Connection.Name = "LabelRS2322Connection"
        Me.LabelRS2322Connection.Size = New System.Drawing.Size(151, 18)
        Me.LabelRS2322Connection.TabIndex = 124
        Me.LabelRS2322Connection.Text = "RS232 2 Connection"
        '
        'CheckBoxRS2321ConnectionMessageEnabled
        '
        Me.CheckBoxRS2321ConnectionMessageEnabled.AutoSize = True
        Me.CheckBoxRS2321ConnectionMessageEnabled.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxRS2321ConnectionMessageEnabled.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.CheckBoxRS2321ConnectionMessageEnabled.Location = New System.Drawing.Point(916, 423)
        Me.CheckBoxRS2321ConnectionMessageEnabled.Name = "CheckBoxRS2321ConnectionMessageEnabled"
        Me.CheckBoxRS2321ConnectionMessageEnabled.Size = New System.Drawing.Size(153, 22)
        Me.CheckBoxRS2321ConnectionMessageEnabled.TabIndex = 123
        Me.CheckBoxRS2321ConnectionMessageEnabled.Text = "Message Enabled"
        Me.CheckBoxRS2321ConnectionMessageEnabled.UseVisualStyleBackColor = True
        '
        'TextBoxRS2321ConnectionRestore
        '
        Me.TextBoxRS2321ConnectionRestore.Location = New System.Drawing.Point(550, 423)
        Me.TextBoxRS2321ConnectionRestore.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxRS2321ConnectionRestore.MaxLength = 64
        Me.TextBoxRS2321ConnectionRestore.Name = "TextBoxRS2321ConnectionRestore"
        Me.TextBoxRS2321ConnectionRestore.Size = New System.Drawing.Size(350, 21)
        Me.TextBoxRS2321ConnectionRestore.TabIndex = 122
        '
        'TextBoxRS2321ConnectionAlarm
        '
        Me.TextBoxRS2321ConnectionAlarm.Location = New System.Drawing.Point(187, 423)
        Me.TextBoxRS2321ConnectionAlarm.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxRS2321ConnectionAlarm.MaxLength = 64
        Me.TextBoxRS2321ConnectionAlarm.Name = "TextBoxRS2321ConnectionAlarm"
        Me.TextBoxRS2321ConnectionAlarm.Size = New System.Drawing.Size(350, 21)
        Me.TextBoxRS2321ConnectionAlarm.TabIndex = 121
        '
        'LabelRS2321Connection
        '
        Me.LabelRS2321Connection.AutoSize = True
        Me.LabelRS2321Connection.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRS2321Connection.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LabelRS2321Connection.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelRS2321Connection.Location = New System.Drawing.Point(16, 421)
        Me.LabelRS2321Connection.Name = "LabelRS2321Connection"
        Me.LabelRS2321Connection.Size = New System.Drawing.Size(151, 18)
        Me.LabelRS2321Connection.TabIndex = 120
        Me.LabelRS2321Connection.Text = "RS232 1 Connection"
        '
        'CheckBoxWifiConnectionMessageEnabled
        '
        Me.CheckBoxWifiConnectionMessageEnabled.AutoSize = True
        Me.CheckBoxWifiConnectionMessageEnabled.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxWifiConnectionMessageEnabled.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.CheckBoxWifiConnectionMessageEnabled.Location = New System.Drawing.Point(916, 363)
        Me.CheckBoxWifiConnectionMessageEnabled.Name = "CheckBoxWifiConnectionMessageEnabled"
        Me.CheckBoxWifiConnectionMessageEnabled.Size = New System.Drawing.Size(153, 22)
        Me.CheckBoxWifiConnectionMessageEnabled.TabIndex = 119
        Me.CheckBoxWifiConnectionMessageEnabled.Text = "Message Enabled"
        Me.CheckBoxWifiConnectionMessageEnabled.UseVisualStyleBackColor = True
        '
        'TextBoxWifiConnectionRestore
        '
        Me.TextBoxWifiConnectionRestore.Location = New System.Drawing.Point(550, 363)
        Me.TextBoxWifiConnectionRestore.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxWifiConnectionRestore.MaxLength = 64
        Me.TextBoxWifiConnectionRestore.Name = "TextBoxWifiConnectionRestore"
        Me.TextBoxWifiConnectionRestore.Size = New System.Drawing.Size(350, 21)
        Me.TextBoxWifiConnectionRestore.TabIndex = 118
        '
        'TextBoxWifiConnectionAlarm
        '
        Me.TextBoxWifiConnectionAlarm.Location = New System.Drawing.Point(187, 363)
        Me.TextBoxWifiConnectionAlarm.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxWifiConnectionAlarm.MaxLength = 64
        Me.TextBoxWifiConnectionAlarm.Name = "TextBoxWifiConnectionAlarm"
        Me.TextBoxWifiConnectionAlarm.Size = New System.Drawing.Size(350, 21)
        Me.TextBoxWifiConnectionAlarm.TabIndex = 117
        '
        'LabelWifiConnection
        '
        Me.LabelWifiConnection.AutoSize = True
        Me.LabelWifiConnection.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelWifiConnection.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LabelWifiConnection.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelWifiConnection.Location = New System.Drawing.Point(16, 361)
        Me.LabelWifiConnection.Name = "LabelWifiConnection"
        Me.LabelWifiConnection.Size = New System.Drawing.Size(124, 18)
        Me.LabelWifiConnection.TabIndex = 116
        Me.LabelWifiConnection.Text = "WiFi Connection"
        '
        'CheckBoxCellularRegistrationMessageEnabled
        '
        Me.CheckBoxCellularRegistrationMessageEnabled.AutoSize = True
        Me.CheckBoxCellularRegistrationMessageEnabled.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxCellularRegistrationMessageEnabled.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.CheckBoxCellularRegistrationMessageEnabled.Location = New System.Drawing.Point(916, 333)
        Me.CheckBoxCellularRegistrationMessageEnabled.Name = "CheckBoxCellularRegistrationMessageEnabled"
        Me.CheckBoxCellularRegistrationMessageEnabled.Size = New System.Drawing.Size(153, 22)
        Me.CheckBoxCellularRegistrationMessageEnabled.TabIndex = 115
        Me.CheckBoxCellularRegistrationMessageEnabled.Text = "Message Enabled"
        Me.CheckBoxCellularRegistrationMessageEnabled.UseVisualStyleBackColor = True
        '
        'TextBoxCellularRegistrationRestore
        '
        Me.TextBoxCellularRegistrationRestore.Location = New System.Drawing.Point(550, 333)
        Me.TextBoxCellularRegistrationRestore.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxCellularRegistrationRestore.MaxLength = 64
        Me.TextBoxCellularRegistrationRestore.Name = "TextBoxCellularRegistrationRestore"
        Me.TextBoxCellularRegistrationRestore.Size = New System.Drawing.Size(350, 21)
        Me.TextBoxCellularRegistrationRestore.TabIndex = 114
        '
        'TextBoxCellularRegistrationAlarm
        '
        Me.TextBoxCellularRegistrationAlarm.Location = New System.Drawing.Point(187, 333)
        Me.TextBoxCellularRegistrationAlarm.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxCellularRegistrationAlarm.MaxLength = 64
        Me.TextBoxCellularRegistrationAlarm.Name = "TextBoxCellularRegistrationAlarm"
        Me.TextBoxCellularRegistrationAlarm.Size = New System.Drawing.Size(350, 21)
        Me.TextBoxCellularRegistrationAlarm.TabIndex = 113
        '
        'LabelCellularRegistration
        '
        Me.LabelCellularRegistration.AutoSize = True
        Me.LabelCellularRegistration.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelCellularRegistration.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LabelCellularRegistration.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelCellularRegistration.Location = New System.Drawing.Point(16, 331)
        Me.LabelCellularRegistration.Name = "LabelCellularRegistration"
        Me.LabelCellularRegistration.Size = New System.Drawing.Size(154, 18)
        Me.LabelCellularRegistration.TabIndex = 112
        Me.LabelCellularRegistration.Text = "Cellular Registration"
        '
        'CheckBoxEthernetConnectionMessageEnabled
        '
        Me.CheckBoxEthernetConnectionMessageEnabled.AutoSize = True
        Me.CheckBoxEthernetConnectionMessageEnabled.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxEthernetConnectionMessageEnabled.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.CheckBoxEthernetConnectionMessageEnabled.Location = New System.Drawing.Point(916, 303)
        Me.CheckBoxEthernetConnectionMessageEnabled.Name = "CheckBoxEthernetConnectionMessageEnabled"
        Me.CheckBoxEthernetConnectionMessageEnabled.Size = New System.Drawing.Size(153, 22)
        Me.CheckBoxEthernetConnectionMessageEnabled.TabIndex = 111
        Me.CheckBoxEthernetConnectionMessageEnabled.Text = "Message Enabled"
        Me.CheckBoxEthernetConnectionMessageEnabled.UseVisualStyleBackColor = True
        '
        'TextBoxEthernetConnectionRestore
        '
        Me.TextBoxEthernetConnectionRestore.Location = New System.Drawing.Point(550, 303)
        Me.TextBoxEthernetConnectionRestore.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxEthernetConnectionRestore.MaxLength = 64
        Me.TextBoxEthernetConnectionRestore.Name = "TextBoxEthernetConnectionRestore"
        Me.TextBoxEthernetConnectionRestore.Size = New System.Drawing.Size(350, 21)
        Me.TextBoxEthernetConnectionRestore.TabIndex = 110
        '
        'TextBoxEthernetConnectionAlarm
        '
        Me.TextBoxEthernetConnectionAlarm.Location = New System.Drawing.Point(187, 303)
        Me.TextBoxEthernetConnectionAlarm.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxEthernetConnectionAlarm.MaxLength = 64
        Me.TextBoxEthernetConnectionAlarm.Name = "TextBoxEthernetConnectionAlarm"
        Me.TextBoxEthernetConnectionAlarm.Size = New System.Drawing.Size(350, 21)
        Me.TextBoxEthernetConnectionAlarm.TabIndex = 109
        '
        'LabelEthernetConnection
        '
        Me.LabelEthernetConnection.AutoSize = True
        Me.LabelEthernetConnection.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelEthernetConnection.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LabelEthernetConnection.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelEthernetConnection.Location = New System.Drawing.Point(16, 301)
        Me.LabelEthernetConnection.Name = "LabelEthernetConnection"
        Me.LabelEthernetConnection.Size = New System.Drawing.Size(156, 18)
        Me.LabelEthernetConnection.TabIndex = 108
        Me.LabelEthernetConnection.Text = "Ethernet Connection"
        '
        'CheckBoxAddSiaTimestamp
        '
        Me.CheckBoxAddSiaTimestamp.AutoSize = True
        Me.CheckBoxAddSiaTimestamp.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAddSiaTimestamp.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.CheckBoxAddSiaTimestamp.Location = New System.Drawing.Point(18, 124)
        Me.CheckBoxAddSiaTimestamp.Name = "CheckBoxAddSiaTimestamp"
        Me.CheckBoxAddSiaTimestamp.Size = New System.Drawing.Size(161, 22)
        Me.CheckBoxAddSiaTimestamp.TabIndex = 107
        Me.CheckBoxAddSiaTimestamp.Text = "Add SIA Timestamp"
        Me.CheckBoxAddSiaTimestamp.UseVisualStyleBackColor = True
        '
        'CheckBoxBatteryMessageEnabled
        '
        Me.CheckBoxBatteryMessageEnabled.AutoSize = True
        Me.CheckBoxBatteryMessageEnabled.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxBatteryMessageEnabled.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.CheckBoxBatteryMessageEnabled.Location = New System.Drawing.Point(916, 240)
        Me.CheckBoxBatteryMessageEnabled.Name = "CheckBoxBatteryMessageEnabled"
        Me.CheckBoxBatteryMessageEnabled.Size = New System.Drawing.Size(153, 22)
        Me.CheckBoxBatteryMessageEnabled.TabIndex = 106
        Me.CheckBoxBatteryMessageEnabled.Text = "Message Enabled"
        Me.CheckBoxBatteryMessageEnabled.UseVisualStyleBackColor = True
        '
        'CheckBoxPowerMessageEnabled
        '
        Me.CheckBoxPowerMessageEnabled.AutoSize = True
        Me.CheckBoxPowerMessageEnabled.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxPowerMessageEnabled.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.CheckBoxPowerMessageEnabled.Location = New System.Drawing.Point(916, 210)
        Me.CheckBoxPowerMessageEnabled.Name = "CheckBoxPowerMessageEnabled"
        Me.CheckBoxPowerMessageEnabled.Size = New System.Drawing.Size(153, 22)
        Me.CheckBoxPowerMessageEnabled.TabIndex = 105
        Me.CheckBoxPowerMessageEnabled.Text = "Message Enabled"
        Me.CheckBoxPowerMessageEnabled.UseVisualStyleBackColor = True
        '
        'CheckBoxTamperMessageEnabled
        '
        Me.CheckBoxTamperMessageEnabled.AutoSize = True
        Me.CheckBoxTamperMessageEnabled.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxTamperMessageEnabled.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.CheckBoxTamperMessageEnabled.Location = New System.Drawing.Point(916, 179)
        Me.CheckBoxTamperMessageEnabled.Name = "CheckBoxTamperMessageEnabled"
        Me.CheckBoxTamperMessageEnabled.Size = New System.Drawing.Size(153, 22)
        Me.CheckBoxTamperMessageEnabled.TabIndex = 104
        Me.CheckBoxTamperMessageEnabled.Text = "Message Enabled"
        Me.CheckBoxTamperMessageEnabled.UseVisualStyleBackColor = True
        '
        'TextBoxBatteryRestore
        '
        Me.TextBoxBatteryRestore.Location = New System.Drawing.Point(550, 240)
        Me.TextBoxBatteryRestore.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxBatteryRestore.MaxLength = 64
        Me.TextBoxBatteryRestore.Name = "TextBoxBatteryRestore"
        Me.TextBoxBatteryRestore.Size = New System.Drawing.Size(350, 21)
        Me.TextBoxBatteryRestore.TabIndex = 103
        '
        'TextBoxBatteryAlarm
        '
        Me.TextBoxBatteryAlarm.Location = New System.Drawing.Point(187, 240)
        Me.TextBoxBatteryAlarm.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxBatteryAlarm.MaxLength = 64
        Me.TextBoxBatteryAlarm.Name = "TextBoxBatteryAlarm"
        Me.TextBoxBatteryAlarm.Size = New System.Drawing.Size(350, 21)
        Me.TextBoxBatteryAlarm.TabIndex = 102
        '
        'LabelBatteryAlarm
        '
        Me.LabelBatteryAlarm.AutoSize = True
        Me.LabelBatteryAlarm.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelBatteryAlarm.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LabelBatteryAlarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelBatteryAlarm.Location = New System.Drawing.Point(16, 238)
        Me.LabelBatteryAlarm.Name = "LabelBatteryAlarm"
        Me.LabelBatteryAlarm.Size = New System.Drawing.Size(101, 18)
        Me.LabelBatteryAlarm.TabIndex = 101
        Me.LabelBatteryAlarm.Text = "Battery Alarm"
        '
        'TextBoxTamperRestore
        '
        Me.TextBoxTamperRestore.Location = New System.Drawing.Point(550, 180)
        Me.TextBoxTamperRestore.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxTamperRestore.MaxLength = 64
        Me.TextBoxTamperRestore.Name = "TextBoxTamperRestore"
        Me.TextBoxTamperRestore.Size = New System.Drawing.Size(350, 21)
        Me.TextBoxTamperRestore.TabIndex = 5
        '
        'TextBoxPowerAlarm
        '
        Me.TextBoxPowerAlarm.Location = New System.Drawing.Point(187, 210)
        Me.TextBoxPowerAlarm.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxPowerAlarm.MaxLength = 64
        Me.TextBoxPowerAlarm.Name = "TextBoxPowerAlarm"
        Me.TextBoxPowerAlarm.Size = New System.Drawing.Size(350, 21)
        Me.TextBoxPowerAlarm.TabIndex = 6
        '
        'TextBoxPowerRestore
        '
        Me.TextBoxPowerRestore.Location = New System.Drawing.Point(550, 210)
        Me.TextBoxPowerRestore.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxPowerRestore.MaxLength = 64
        Me.TextBoxPowerRestore.Name = "TextBoxPowerRestore"
        Me.TextBoxPowerRestore.Size = New System.Drawing.Size(350, 21)
        Me.TextBoxPowerRestore.TabIndex = 7
        '
        'TextBoxTamperAlarm
        '
        Me.TextBoxTamperAlarm.Location = New System.Drawing.Point(187, 180)
        Me.TextBoxTamperAlarm.Margin = New System.Windows.Forms.Padding(2)
        Me.TextBoxTamperAlarm.MaxLength = 64
        Me.TextBoxTamperAlarm.Name = "TextBoxTamperAlarm"
        Me.TextBoxTamperAlarm.Size = New System.Drawing.Size(350, 21)
        Me.TextBoxTamperAlarm.TabIndex = 4
        '
        'LabelRestoreMessage
        '
        Me.LabelRestoreMessage.AutoSize = True
        Me.LabelRestoreMessage.Location = New System.Drawing.Point(550, 157)
        Me.LabelRestoreMessage.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelRestoreMessage.Name = "LabelRestoreMessage"
        Me.LabelRestoreMessage.Size = New System.Drawing.Size(107, 15)
        Me.LabelRestoreMessage.TabIndex = 100
        Me.LabelRestoreMessage.Text = "Restore message"
        '
        'LabelAlarmMessage
        '
        Me.LabelAlarmMessage.AutoSize = True
        Me.LabelAlarmMessage.Location = New System.Drawing.Point(187, 157)
        Me.LabelAlarmMessage.Margin = New System.Windows.Forms.Padding(2, 0, 2, 0)
        Me.LabelAlarmMessage.Name = "LabelAlarmMessage"
        Me.LabelAlarmMessage.Size = New System.Drawing.Size(95, 15)
        Me.LabelAlarmMessage.TabIndex = 99
        Me.LabelAlarmMessage.Text = "Alarm message"
        '
        'LabelPowerAlarm
        '
        Me.LabelPowerAlarm.AutoSize = True
        Me.LabelPowerAlarm.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPowerAlarm.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LabelPowerAlarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelPowerAlarm.Location = New System.Drawing.Point(16, 209)
        Me.LabelPowerAlarm.Name = "LabelPowerAlarm"
        Me.LabelPowerAlarm.Size = New System.Drawing.Size(124, 18)
        Me.LabelPowerAlarm.TabIndex = 98
        Me.LabelPowerAlarm.Text = "Power Fail Alarm"
        '
        'LabelTamperAlarm
        '
        Me.LabelTamperAlarm.AutoSize = True
        Me.LabelTamperAlarm.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelTamperAlarm.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LabelTamperAlarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelTamperAlarm.Location = New System.Drawing.Point(16, 179)
        Me.LabelTamperAlarm.Name = "LabelTamperAlarm"
        Me.LabelTamperAlarm.Size = New System.Drawing.Size(157, 18)
        Me.LabelTamperAlarm.TabIndex = 97
        Me.LabelTamperAlarm.Text = "Device Tamper Alarm"
        '
        'CheckBoxIncert23Mode
        '
        Me.CheckBoxIncert23Mode.AutoSize = True
        Me.CheckBoxIncert23Mode.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxIncert23Mode.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.CheckBoxIncert23Mode.Location = New System.Drawing.Point(18, 96)
        Me.CheckBoxIncert23Mode.Name = "CheckBoxIncert23Mode"
        Me.CheckBoxIncert23Mode.Size = New System.Drawing.Size(145, 22)
        Me.CheckBoxIncert23Mode.TabIndex = 3
        Me.CheckBoxIncert23Mode.Text = "Incert 2+/3 Mode"
        Me.CheckBoxIncert23Mode.UseVisualStyleBackColor = True
        '
        'ProgressBarAlarms
        '
        Me.ProgressBarAlarms.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ProgressBarAlarms.Location = New System.Drawing.Point(185, 590)
        Me.ProgressBarAlarms.MarqueeAnimationSpeed = 10000
        Me.ProgressBarAlarms.Maximum = 100
        Me.ProgressBarAlarms.Name = "ProgressBarAlarms"
        Me.ProgressBarAlarms.Size = New System.Drawing.Size(710, 25)
        Me.ProgressBarAlarms.Step = 7
        Me.ProgressBarAlarms.TabIndex = 95
        Me.ProgressBarAlarms.Visible = False
        '
        'ButtonUpdateAlarms
        '
        Me.ButtonUpdateAlarms.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonUpdateAlarms.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonUpdateAlarms.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonUpdateAlarms.FlatAppearance.BorderSize = 0
        Me.ButtonUpdateAlarms.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonUpdateAlarms.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonUpdateAlarms.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ButtonUpdateAlarms.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonUpdateAlarms.Location = New System.Drawing.Point(545, 561)
        Me.ButtonUpdateAlarms.Name = "ButtonUpdateAlarms"
        Me.ButtonUpdateAlarms.Size = New System.Drawing.Size(220, 25)
        Me.ButtonUpdateAlarms.TabIndex = 8
        Me.ButtonUpdateAlarms.Text = "Update Connected Terminal"
        Me.ButtonUpdateAlarms.UseVisualStyleBackColor = False
        '
        'ButtonRefreshAlarms
        '
        Me.ButtonRefreshAlarms.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonRefreshAlarms.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonRefreshAlarms.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonRefreshAlarms.FlatAppearance.BorderSize = 0
        Me.ButtonRefreshAlarms.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonRefreshAlarms.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRefreshAlarms.ForeColor = System.Drawing.Color.White
        Me.ButtonRefreshAlarms.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonRefreshAlarms.Location = New System.Drawing.Point(315, 561)
        Me.ButtonRefreshAlarms.Name = "ButtonRefreshAlarms"
        Me.ButtonRefreshAlarms.Size = New System.Drawing.Size(220, 25)
        Me.ButtonRefreshAlarms.TabIndex = 0
        Me.ButtonRefreshAlarms.Text = "Refresh from Connected Terminal"
        Me.ButtonRefreshAlarms.UseVisualStyleBackColor = False
        '
        'Label21
        '
        Me.Label21.Location = New System.Drawing.Point(268, 62)
        Me.Label21.Name = "Label21"
        Me.Label21.Size = New System.Drawing.Size(559, 20)
        Me.Label21.TabIndex = 92
        Me.Label21.Text = "This feature tells the terminal to generate regular test alarms (0 = off)." & vbCrLf & vbCrLf & vbCrLf & "." & vbCrLf
        '
        'TextBoxRegularTestAlarm
        '
        Me.TextBoxRegularTestAlarm.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRegularTestAlarm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRegularTestAlarm.Location = New System.Drawing.Point(18, 57)
        Me.TextBoxRegularTestAlarm.MaxLength = 2
        Me.TextBoxRegularTestAlarm.Name = "TextBoxRegularTestAlarm"
        Me.TextBoxRegularTestAlarm.Size = New System.Drawing.Size(46, 21)
        Me.TextBoxRegularTestAlarm.TabIndex = 2
        '
        'LabelRegularTestAlarm
        '
        Me.LabelRegularTestAlarm.AutoSize = True
        Me.LabelRegularTestAlarm.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRegularTestAlarm.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LabelRegularTestAlarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelRegularTestAlarm.Location = New System.Drawing.Point(68, 61)
        Me.LabelRegularTestAlarm.Name = "LabelRegularTestAlarm"
        Me.LabelRegularTestAlarm.Size = New System.Drawing.Size(187, 18)
        Me.LabelRegularTestAlarm.TabIndex = 2
        Me.LabelRegularTestAlarm.Text = "Test Alarm (Not available)"
        '
        'lblAck
        '
        Me.lblAck.Location = New System.Drawing.Point(207, 27)
        Me.lblAck.Name = "lblAck"
        Me.lblAck.Size = New System.Drawing.Size(559, 20)
        Me.lblAck.TabIndex = 72
        Me.lblAck.Text = "This feature allows the terminal to override the Account Name and IP Address from" &
    " the panel."
        '
        'CheckBoxAlarmOveride
        '
        Me.CheckBoxAlarmOveride.AutoSize = True
        Me.CheckBoxAlarmOveride.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CheckBoxAlarmOveride.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.CheckBoxAlarmOveride.Location = New System.Drawing.Point(18, 26)
        Me.CheckBoxAlarmOveride.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.CheckBoxAlarmOveride.Name = "CheckBoxAlarmOveride"
        Me.CheckBoxAlarmOveride.Size = New System.Drawing.Size(181, 22)
        Me.CheckBoxAlarmOveride.TabIndex = 1
        Me.CheckBoxAlarmOveride.Text = "Alarm Overide Enable"
        Me.CheckBoxAlarmOveride.UseVisualStyleBackColor = True
        '
        'TabPagePins
        '
        Me.TabPagePins.Controls.Add(Me.lblPinsFireMode)
        Me.TabPagePins.Controls.Add(Me.GroupBoxDefaultAlarmMessages)
        Me.TabPagePins.Controls.Add(Me.GroupBoxFormat)
        Me.TabPagePins.Controls.Add(Me.ButtonUpdatePins)
        Me.TabPagePins.Controls.Add(Me.ButtonRefreshPins)
        Me.TabPagePins.Controls.Add(Me.ProgressBarPins)
        Me.TabPagePins.Controls.Add(Me.GroupBoxPinSettings)
        Me.TabPagePins.Location = New System.Drawing.Point(4, 24)
        Me.TabPagePins.Name = TABNAME_PINS
        Me.TabPagePins.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPagePins.Size = New System.Drawing.Size(1276, 871)
        Me.TabPagePins.TabIndex = 1
        Me.TabPagePins.Text = "Pin Inputs"
        Me.TabPagePins.UseVisualStyleBackColor = True
        '
        'lblPinsFireMode
        '
        Me.lblPinsFireMode.AutoSize = True
        Me.lblPinsFireMode.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblPinsFireMode.Location = New System.Drawing.Point(212, 9)
        Me.lblPinsFireMode.Name = "lblPinsFireMode"
        Me.lblPinsFireMode.Size = New System.Drawing.Size(503, 19)
        Me.lblPinsFireMode.TabIndex = 58
        Me.lblPinsFireMode.Text = "Pin 1 (Fire) and 2 (Fault) have fixed function in EN54-21 Fire mode"
        Me.lblPinsFireMode.Visible = False
        '
        'GroupBoxDefaultAlarmMessages
        '
        Me.GroupBoxDefaultAlarmMessages.Controls.Add(Me.ButtonLoadEmptySIA)
        Me.GroupBoxDefaultAlarmMessages.Controls.Add(Me.ButtonLoadCID)
        Me.GroupBoxDefaultAlarmMessages.Controls.Add(Me.ButtonLoadSIA)
        Me.GroupBoxDefaultAlarmMessages.Controls.Add(Me.ButtonLoadSMS)
        Me.GroupBoxDefaultAlarmMessages.Controls.Add(Me.ButtonLoadFF)
        Me.GroupBoxDefaultAlarmMessages.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxDefaultAlarmMessages.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxDefaultAlarmMessages.Location = New System.Drawing.Point(18, 6)
        Me.GroupBoxDefaultAlarmMessages.Name = "GroupBoxDefaultAlarmMessages"
        Me.GroupBoxDefaultAlarmMessages.Size = New System.Drawing.Size(180, 148)
        Me.GroupBoxDefaultAlarmMessages.TabIndex = 1
        Me.GroupBoxDefaultAlarmMessages.TabStop = False
        Me.GroupBoxDefaultAlarmMessages.Text = "Default Alarms"
        '
        'ButtonLoadEmptySIA
        '
        Me.ButtonLoadEmptySIA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonLoadEmptySIA.ForeColor = System.Drawing.Color.Black
        Me.ButtonLoadEmptySIA.Location = New System.Drawing.Point(6, 46)
        Me.ButtonLoadEmptySIA.Name = "ButtonLoadEmptySIA"
        Me.ButtonLoadEmptySIA.Size = New System.Drawing.Size(165, 25)
        Me.ButtonLoadEmptySIA.TabIndex = 1
        Me.ButtonLoadEmptySIA.Text = "Load Empty SIA Alarms"
        Me.ButtonLoadEmptySIA.UseVisualStyleBackColor = True
        '
        'ButtonLoadCID
        '
        Me.ButtonLoadCID.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonLoadCID.ForeColor = System.Drawing.Color.Black
        Me.ButtonLoadCID.Location = New System.Drawing.Point(6, 121)
        Me.ButtonLoadCID.Name = "ButtonLoadCID"
        Me.ButtonLoadCID.Size = New System.Drawing.Size(165, 25)
        Me.ButtonLoadCID.TabIndex = 4
        Me.ButtonLoadCID.Text = "Load Default CID Alarms"
        Me.ButtonLoadCID.UseVisualStyleBackColor = True
        '
        'ButtonLoadSIA
        '
        Me.ButtonLoadSIA.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonLoadSIA.ForeColor = System.Drawing.Color.Black
        Me.ButtonLoadSIA.Location = New System.Drawing.Point(6, 21)
        Me.ButtonLoadSIA.Name = "ButtonLoadSIA"
        Me.ButtonLoadSIA.Size = New System.Drawing.Size(165, 25)
        Me.ButtonLoadSIA.TabIndex = 0
        Me.ButtonLoadSIA.Text = "Load Default SIA Alarms"
        Me.ButtonLoadSIA.UseVisualStyleBackColor = True
        '
        'ButtonLoadSMS
        '
        Me.ButtonLoadSMS.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonLoadSMS.ForeColor = System.Drawing.Color.Black
        Me.ButtonLoadSMS.Location = New System.Drawing.Point(6, 96)
        Me.ButtonLoadSMS.Name = "ButtonLoadSMS"
        Me.ButtonLoadSMS.Size = New System.Drawing.Size(165, 25)
        Me.ButtonLoadSMS.TabIndex = 3
        Me.ButtonLoadSMS.Text = "Load Default SMS Alarms"
        Me.ButtonLoadSMS.UseVisualStyleBackColor = True
        '
        'ButtonLoadFF
        '
        Me.ButtonLoadFF.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.ButtonLoadFF.ForeColor = System.Drawing.Color.Black
        Me.ButtonLoadFF.Location = New System.Drawing.Point(6, 71)
        Me.ButtonLoadFF.Name = "ButtonLoadFF"
        Me.ButtonLoadFF.Size = New System.Drawing.Size(165, 25)
        Me.ButtonLoadFF.TabIndex = 2
        Me.ButtonLoadFF.Text = "Load Default FF Alarms"
        Me.ButtonLoadFF.UseVisualStyleBackColor = True
        '
        'GroupBoxFormat
        '
        Me.GroupBoxFormat.Controls.Add(Me.RadioButtonCIDFormat)
        Me.GroupBoxFormat.Controls.Add(Me.RadioButtonSIAFormat)
        Me.GroupBoxFormat.Controls.Add(Me.RadioButtonFastFormat)
        Me.GroupBoxFormat.Controls.Add(Me.RadioButtonSMSMessages)
        Me.GroupBoxFormat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.GroupBoxFormat.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxFormat.Location = New System.Drawing.Point(18, 227)
        Me.GroupBoxFormat.Name = "GroupBoxFormat"
        Me.GroupBoxFormat.Size = New System.Drawing.Size(180, 109)
        Me.GroupBoxFormat.TabIndex = 2
        Me.GroupBoxFormat.TabStop = False
        Me.GroupBoxFormat.Text = "Display Format"
        Me.GroupBoxFormat.UseCompatibleTextRendering = True
        Me.GroupBoxFormat.Visible = False
        '
        'RadioButtonCIDFormat
        '
        Me.RadioButtonCIDFormat.AutoSize = True
        Me.RadioButtonCIDFormat.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonCIDFormat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonCIDFormat.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonCIDFormat.Location = New System.Drawing.Point(6, 82)
        Me.RadioButtonCIDFormat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioButtonCIDFormat.Name = "RadioButtonCIDFormat"
        Me.RadioButtonCIDFormat.Size = New System.Drawing.Size(124, 19)
        Me.RadioButtonCIDFormat.TabIndex = 3
        Me.RadioButtonCIDFormat.Text = "CID Alarm Format"
        Me.RadioButtonCIDFormat.UseVisualStyleBackColor = False
        '
        'RadioButtonSIAFormat
        '
        Me.RadioButtonSIAFormat.AutoSize = True
        Me.RadioButtonSIAFormat.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonSIAFormat.FlatAppearance.BorderColor = System.Drawing.Color.White
        Me.RadioButtonSIAFormat.FlatAppearance.CheckedBackColor = System.Drawing.Color.White
        Me.RadioButtonSIAFormat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonSIAFormat.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonSIAFormat.Location = New System.Drawing.Point(6, 22)
        Me.RadioButtonSIAFormat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioButtonSIAFormat.Name = "RadioButtonSIAFormat"
        Me.RadioButtonSIAFormat.Size = New System.Drawing.Size(124, 19)
        Me.RadioButtonSIAFormat.TabIndex = 0
        Me.RadioButtonSIAFormat.Text = "SIA Alarm Format"
        Me.RadioButtonSIAFormat.UseVisualStyleBackColor = False
        '
        'RadioButtonFastFormat
        '
        Me.RadioButtonFastFormat.AutoSize = True
        Me.RadioButtonFastFormat.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonFastFormat.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonFastFormat.Location = New System.Drawing.Point(6, 42)
        Me.RadioButtonFastFormat.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioButtonFastFormat.Name = "RadioButtonFastFormat"
        Me.RadioButtonFastFormat.Size = New System.Drawing.Size(95, 19)
        Me.RadioButtonFastFormat.TabIndex = 1
        Me.RadioButtonFastFormat.Text = "Fast Format "
        Me.RadioButtonFastFormat.UseVisualStyleBackColor = True
        '
        'RadioButtonSMSMessages
        '
        Me.RadioButtonSMSMessages.AutoSize = True
        Me.RadioButtonSMSMessages.BackColor = System.Drawing.Color.Transparent
        Me.RadioButtonSMSMessages.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.RadioButtonSMSMessages.ForeColor = System.Drawing.Color.Black
        Me.RadioButtonSMSMessages.Location = New System.Drawing.Point(6, 62)
        Me.RadioButtonSMSMessages.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.RadioButtonSMSMessages.Name = "RadioButtonSMSMessages"
        Me.RadioButtonSMSMessages.Size = New System.Drawing.Size(116, 19)
        Me.RadioButtonSMSMessages.TabIndex = 2
        Me.RadioButtonSMSMessages.Text = "SMS Messaging"
        Me.RadioButtonSMSMessages.UseVisualStyleBackColor = False
        '
        'ButtonUpdatePins
        '
        Me.ButtonUpdatePins.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonUpdatePins.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonUpdatePins.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonUpdatePins.FlatAppearance.BorderSize = 0
        Me.ButtonUpdatePins.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonUpdatePins.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonUpdatePins.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ButtonUpdatePins.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonUpdatePins.Location = New System.Drawing.Point(421, 458)
        Me.ButtonUpdatePins.Name = "ButtonUpdatePins"
        Me.ButtonUpdatePins.Size = New System.Drawing.Size(220, 25)
        Me.ButtonUpdatePins.TabIndex = 16
        Me.ButtonUpdatePins.Text = "Update Connected Terminal"
        Me.ButtonUpdatePins.UseVisualStyleBackColor = False
        '
        'ButtonRefreshPins
        '
        Me.ButtonRefreshPins.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonRefreshPins.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonRefreshPins.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonRefreshPins.FlatAppearance.BorderSize = 0
        Me.ButtonRefreshPins.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonRefreshPins.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRefreshPins.ForeColor = System.Drawing.Color.White
        Me.ButtonRefreshPins.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonRefreshPins.Location = New System.Drawing.Point(191, 458)
        Me.ButtonRefreshPins.Name = "ButtonRefreshPins"
        Me.ButtonRefreshPins.Size = New System.Drawing.Size(220, 25)
        Me.ButtonRefreshPins.TabIndex = 0
        Me.ButtonRefreshPins.Text = "Refresh from Connected Terminal"
        Me.ButtonRefreshPins.UseVisualStyleBackColor = False
        '
        'ProgressBarPins
        '
        Me.ProgressBarPins.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ProgressBarPins.Location = New System.Drawing.Point(61, 486)
        Me.ProgressBarPins.MarqueeAnimationSpeed = 10000
        Me.ProgressBarPins.Maximum = 100
        Me.ProgressBarPins.Name = "ProgressBarPins"
        Me.ProgressBarPins.Size = New System.Drawing.Size(710, 25)
        Me.ProgressBarPins.Step = 7
        Me.ProgressBarPins.TabIndex = 57
        Me.ProgressBarPins.Visible = False
        '
        'GroupBoxPinSettings
        '
        Me.GroupBoxPinSettings.Controls.Add(Me.LabelMessageEnabledAll)
        Me.GroupBoxPinSettings.Controls.Add(Me.LabelPulUpDown)
        Me.GroupBoxPinSettings.Controls.Add(Me.CheckBoxInvertGlobal)
        Me.GroupBoxPinSettings.Controls.Add(Me.LabelSecondColumn)
        Me.GroupBoxPinSettings.Controls.Add(Me.LabelInvertAll)
        Me.GroupBoxPinSettings.Controls.Add(Me.LabelPinEnabledAll)
        Me.GroupBoxPinSettings.Controls.Add(Me.LabelMonitorAll)
        Me.GroupBoxPinSettings.Controls.Add(Me.LabelThirdColumn)
        Me.GroupBoxPinSettings.Controls.Add(Me.InputPinConfiguration1)
        Me.GroupBoxPinSettings.Controls.Add(Me.Label68)
        Me.GroupBoxPinSettings.Controls.Add(Me.CheckBoxMonitorGlobal)
        Me.GroupBoxPinSettings.Controls.Add(Me.CheckBoxEnableGlobal)
        Me.GroupBoxPinSettings.Controls.Add(Me.InputPinConfiguration2)
        Me.GroupBoxPinSettings.Controls.Add(Me.InputPinConfiguration3)
        Me.GroupBoxPinSettings.Controls.Add(Me.InputPinConfiguration4)
        Me.GroupBoxPinSettings.Controls.Add(Me.InputPinConfiguration5)
        Me.GroupBoxPinSettings.Controls.Add(Me.InputPinConfiguration6)
        Me.GroupBoxPinSettings.Controls.Add(Me.InputPinConfiguration7)
        Me.GroupBoxPinSettings.Controls.Add(Me.InputPinConfiguration8)
        Me.GroupBoxPinSettings.Controls.Add(Me.InputPinConfiguration9)
        Me.GroupBoxPinSettings.Controls.Add(Me.InputPinConfiguration10)
        Me.GroupBoxPinSettings.Controls.Add(Me.InputPinConfiguration11)
        Me.GroupBoxPinSettings.Controls.Add(Me.InputPinConfiguration12)
        Me.GroupBoxPinSettings.Controls.Add(Me.InputPinConfiguration13)
        Me.GroupBoxPinSettings.Controls.Add(Me.InputPinConfiguration14)
        Me.GroupBoxPinSettings.Controls.Add(Me.InputPinConfiguration15)
        Me.GroupBoxPinSettings.Controls.Add(Me.InputPinConfiguration16)
        Me.GroupBoxPinSettings.Controls.Add(Me.LabelMessage)
        Me.GroupBoxPinSettings.Controls.Add(Me.LabelFirstColumn)
        Me.GroupBoxPinSettings.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxPinSettings.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxPinSettings.Location = New System.Drawing.Point(210, 31)
        Me.GroupBoxPinSettings.Name = "GroupBoxPinSettings"
        Me.GroupBoxPinSettings.Size = New System.Drawing.Size(747, 415)
        Me.GroupBoxPinSettings.TabIndex = 3
        Me.GroupBoxPinSettings.TabStop = False
        Me.GroupBoxPinSettings.Text = "Pin Settings"
        '
        'LabelMessageEnabledAll
        '
        Me.LabelMessageEnabledAll.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMessageEnabledAll.Location = New System.Drawing.Point(531, 17)
        Me.LabelMessageEnabledAll.Name = "LabelMessageEnabledAll"
        Me.LabelMessageEnabledAll.Size = New System.Drawing.Size(60, 30)
        Me.LabelMessageEnabledAll.TabIndex = 98
        Me.LabelMessageEnabledAll.Text = "Message Enabled"
        Me.LabelMessageEnabledAll.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelPulUpDown
        '
        Me.LabelPulUpDown.AutoSize = True
        Me.LabelPulUpDown.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPulUpDown.Location = New System.Drawing.Point(656, 17)
        Me.LabelPulUpDown.Name = "LabelPulUpDown"
        Me.LabelPulUpDown.Size = New System.Drawing.Size(81, 15)
        Me.LabelPulUpDown.TabIndex = 97
        Me.LabelPulUpDown.Text = "Pull Up/Down"
        Me.LabelPulUpDown.Visible = False
        '
        'CheckBoxInvertGlobal
        '
        Me.CheckBoxInvertGlobal.AutoSize = True
        Me.CheckBoxInvertGlobal.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxInvertGlobal.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.CheckBoxInvertGlobal.Location = New System.Drawing.Point(396, 5)
        Me.CheckBoxInvertGlobal.Name = "CheckBoxInvertGlobal"
        Me.CheckBoxInvertGlobal.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxInvertGlobal.TabIndex = 96
        Me.CheckBoxInvertGlobal.UseVisualStyleBackColor = True
        Me.CheckBoxInvertGlobal.Visible = False
        '
        'LabelSecondColumn
        '
        Me.LabelSecondColumn.AutoSize = True
        Me.LabelSecondColumn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelSecondColumn.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LabelSecondColumn.Location = New System.Drawing.Point(221, 14)
        Me.LabelSecondColumn.Name = "LabelSecondColumn"
        Me.LabelSecondColumn.Size = New System.Drawing.Size(26, 15)
        Me.LabelSecondColumn.TabIndex = 0
        Me.LabelSecondColumn.Text = "Set"
        Me.LabelSecondColumn.Visible = False
        '
        'LabelInvertAll
        '
        Me.LabelInvertAll.AutoSize = True
        Me.LabelInvertAll.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelInvertAll.Location = New System.Drawing.Point(395, 17)
        Me.LabelInvertAll.Name = "LabelInvertAll"
        Me.LabelInvertAll.Size = New System.Drawing.Size(39, 15)
        Me.LabelInvertAll.TabIndex = 3
        Me.LabelInvertAll.Text = "Invert"
        '
        'LabelPinEnabledAll
        '
        Me.LabelPinEnabledAll.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelPinEnabledAll.Location = New System.Drawing.Point(433, 17)
        Me.LabelPinEnabledAll.Name = "LabelPinEnabledAll"
        Me.LabelPinEnabledAll.Size = New System.Drawing.Size(55, 30)
        Me.LabelPinEnabledAll.TabIndex = 4
        Me.LabelPinEnabledAll.Text = "Pin Enabled"
        Me.LabelPinEnabledAll.TextAlign = System.Drawing.ContentAlignment.TopCenter
        '
        'LabelMonitorAll
        '
        Me.LabelMonitorAll.AutoSize = True
        Me.LabelMonitorAll.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMonitorAll.Location = New System.Drawing.Point(485, 17)
        Me.LabelMonitorAll.Name = "LabelMonitorAll"
        Me.LabelMonitorAll.Size = New System.Drawing.Size(50, 15)
        Me.LabelMonitorAll.TabIndex = 92
        Me.LabelMonitorAll.Text = "Monitor"
        '
        'LabelThirdColumn
        '
        Me.LabelThirdColumn.AutoSize = True
        Me.LabelThirdColumn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelThirdColumn.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LabelThirdColumn.Location = New System.Drawing.Point(315, 14)
        Me.LabelThirdColumn.Name = "LabelThirdColumn"
        Me.LabelThirdColumn.Size = New System.Drawing.Size(52, 15)
        Me.LabelThirdColumn.TabIndex = 2
        Me.LabelThirdColumn.Text = "Restore"
        Me.LabelThirdColumn.Visible = False
        '
        'Label68
        '
        Me.Label68.AutoSize = True
        Me.Label68.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label68.Location = New System.Drawing.Point(591, 17)
        Me.Label68.Name = "Label68"
        Me.Label68.Size = New System.Drawing.Size(44, 15)
        Me.Label68.TabIndex = 67
        Me.Label68.Text = "Status"
        '
        'CheckBoxMonitorGlobal
        '
        Me.CheckBoxMonitorGlobal.AutoSize = True
        Me.CheckBoxMonitorGlobal.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxMonitorGlobal.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.CheckBoxMonitorGlobal.Location = New System.Drawing.Point(483, 5)
        Me.CheckBoxMonitorGlobal.Name = "CheckBoxMonitorGlobal"
        Me.CheckBoxMonitorGlobal.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxMonitorGlobal.TabIndex = 83
        Me.CheckBoxMonitorGlobal.UseVisualStyleBackColor = True
        Me.CheckBoxMonitorGlobal.Visible = False
        '
        'CheckBoxEnableGlobal
        '
        Me.CheckBoxEnableGlobal.AutoSize = True
        Me.CheckBoxEnableGlobal.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxEnableGlobal.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.CheckBoxEnableGlobal.Location = New System.Drawing.Point(438, 5)
        Me.CheckBoxEnableGlobal.Name = "CheckBoxEnableGlobal"
        Me.CheckBoxEnableGlobal.Size = New System.Drawing.Size(15, 14)
        Me.CheckBoxEnableGlobal.TabIndex = 84
        Me.CheckBoxEnableGlobal.UseVisualStyleBackColor = True
        Me.CheckBoxEnableGlobal.Visible = False
        '
        'LabelMessage
        '
        Me.LabelMessage.AutoSize = True
        Me.LabelMessage.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelMessage.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LabelMessage.Location = New System.Drawing.Point(267, 14)
        Me.LabelMessage.Name = "LabelMessage"
        Me.LabelMessage.Size = New System.Drawing.Size(77, 15)
        Me.LabelMessage.TabIndex = 1
        Me.LabelMessage.Text = "Deactivation"
        Me.LabelMessage.Visible = False
        '
        'LabelFirstColumn
        '
        Me.LabelFirstColumn.AutoSize = True
        Me.LabelFirstColumn.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelFirstColumn.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.LabelFirstColumn.Location = New System.Drawing.Point(112, 14)
        Me.LabelFirstColumn.Name = "LabelFirstColumn"
        Me.LabelFirstColumn.Size = New System.Drawing.Size(63, 15)
        Me.LabelFirstColumn.TabIndex = 89
        Me.LabelFirstColumn.Text = "Activation"
        Me.LabelFirstColumn.Visible = False
        '
        'TabPagePSTN
        '
        Me.TabPagePSTN.Controls.Add(Me.ButtonUpdatePSTN)
        Me.TabPagePSTN.Controls.Add(Me.ButtonRefreshPSTN)
        Me.TabPagePSTN.Controls.Add(Me.ProgressBarPSTN)
        Me.TabPagePSTN.Controls.Add(Me.GroupBoxPSTNAlarms)
        Me.TabPagePSTN.Controls.Add(Me.GroupBoxPSTNPolling)
        Me.TabPagePSTN.Location = New System.Drawing.Point(4, 24)
        Me.TabPagePSTN.Name = TABNAME_PSTN
        Me.TabPagePSTN.Padding = New System.Windows.Forms.Padding(3)
        Me.TabPagePSTN.Size = New System.Drawing.Size(1276, 871)
        Me.TabPagePSTN.TabIndex = 9
        Me.TabPagePSTN.Text = "PSTN Settings"
        Me.TabPagePSTN.UseVisualStyleBackColor = True
        '
        'ButtonUpdatePSTN
        '
        Me.ButtonUpdatePSTN.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonUpdatePSTN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonUpdatePSTN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonUpdatePSTN.FlatAppearance.BorderSize = 0
        Me.ButtonUpdatePSTN.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonUpdatePSTN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonUpdatePSTN.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ButtonUpdatePSTN.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonUpdatePSTN.Location = New System.Drawing.Point(421, 417)
        Me.ButtonUpdatePSTN.Name = "ButtonUpdatePSTN"
        Me.ButtonUpdatePSTN.Size = New System.Drawing.Size(220, 25)
        Me.ButtonUpdatePSTN.TabIndex = 3
        Me.ButtonUpdatePSTN.Text = "Update Connected Terminal"
        Me.ButtonUpdatePSTN.UseVisualStyleBackColor = False
        '
        'ButtonRefreshPSTN
        '
        Me.ButtonRefreshPSTN.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonRefreshPSTN.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonRefreshPSTN.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonRefreshPSTN.FlatAppearance.BorderSize = 0
        Me.ButtonRefreshPSTN.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonRefreshPSTN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRefreshPSTN.ForeColor = System.Drawing.Color.White
        Me.ButtonRefreshPSTN.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonRefreshPSTN.Location = New System.Drawing.Point(191, 417)
        Me.ButtonRefreshPSTN.Name = "ButtonRefreshPSTN"
        Me.ButtonRefreshPSTN.Size = New System.Drawing.Size(220, 25)
        Me.ButtonRefreshPSTN.TabIndex = 0
        Me.ButtonRefreshPSTN.Text = "Refresh from Connected Terminal"
        Me.ButtonRefreshPSTN.UseVisualStyleBackColor = False
        '
        'ProgressBarPSTN
        '
        Me.ProgressBarPSTN.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ProgressBarPSTN.Location = New System.Drawing.Point(61, 446)
        Me.ProgressBarPSTN.MarqueeAnimationSpeed = 10000
        Me.ProgressBarPSTN.Maximum = 100
        Me.ProgressBarPSTN.Name = "ProgressBarPSTN"
        Me.ProgressBarPSTN.Size = New System.Drawing.Size(710, 25)
        Me.ProgressBarPSTN.Step = 7
        Me.ProgressBarPSTN.TabIndex = 58
        Me.ProgressBarPSTN.Visible = False
        '
        'GroupBoxPSTNAlarms
        '
        Me.GroupBoxPSTNAlarms.Controls.Add(Me.ComboBoxPSTNToneDetect)
        Me.GroupBoxPSTNAlarms.Controls.Add(Me.Label60)
        Me.GroupBoxPSTNAlarms.Controls.Add(Me.ComboBoxPSTNAudio)
        Me.GroupBoxPSTNAlarms.Controls.Add(Me.Label58)
        Me.GroupBoxPSTNAlarms.Controls.Add(Me.TextBoxPSTNTestAlarm)
        Me.GroupBoxPSTNAlarms.Controls.Add(Me.LabelPSTNTestAlarm)
        Me.GroupBoxPSTNAlarms.Controls.Add(Me.TextBoxPSTNARCNumberBackup)
        Me.GroupBoxPSTNAlarms.Controls.Add(Me.Label26)
        Me.GroupBoxPSTNAlarms.Controls.Add(Me.TextBoxPSTNARCNumberMain)
        Me.GroupBoxPSTNAlarms.Controls.Add(Me.Label14)
        Me.GroupBoxPSTNAlarms.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxPSTNAlarms.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxPSTNAlarms.Location = New System.Drawing.Point(186, 20)
        Me.GroupBoxPSTNAlarms.Name = "GroupBoxPSTNAlarms"
        Me.GroupBoxPSTNAlarms.Size = New System.Drawing.Size(213, 255)
        Me.GroupBoxPSTNAlarms.TabIndex = 1
        Me.GroupBoxPSTNAlarms.TabStop = False
        Me.GroupBoxPSTNAlarms.Text = "PSTN Alarms"
        '
        'ComboBoxPSTNToneDetect
        '
        Me.ComboBoxPSTNToneDetect.DisplayMember = "value"
        Me.ComboBoxPSTNToneDetect.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPSTNToneDetect.FormattingEnabled = True
        Me.ComboBoxPSTNToneDetect.Location = New System.Drawing.Point(6, 173)
        Me.ComboBoxPSTNToneDetect.Name = "ComboBoxPSTNToneDetect"
        Me.ComboBoxPSTNToneDetect.Size = New System.Drawing.Size(175, 24)
        Me.ComboBoxPSTNToneDetect.TabIndex = 3
        Me.ComboBoxPSTNToneDetect.ValueMember = "key"
        '
        'Label60
        '
        Me.Label60.AutoSize = True
        Me.Label60.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label60.ForeColor = System.Drawing.Color.Black
        Me.Label60.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label60.Location = New System.Drawing.Point(6, 155)
        Me.Label60.Name = "Label60"
        Me.Label60.Size = New System.Drawing.Size(74, 15)
        Me.Label60.TabIndex = 74
        Me.Label60.Text = "Tone Detect"
        '
        'ComboBoxPSTNAudio
        '
        Me.ComboBoxPSTNAudio.DisplayMember = "value"
        Me.ComboBoxPSTNAudio.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxPSTNAudio.FormattingEnabled = True
        Me.ComboBoxPSTNAudio.Location = New System.Drawing.Point(6, 121)
        Me.ComboBoxPSTNAudio.Name = "ComboBoxPSTNAudio"
        Me.ComboBoxPSTNAudio.Size = New System.Drawing.Size(175, 24)
        Me.ComboBoxPSTNAudio.TabIndex = 2
        Me.ComboBoxPSTNAudio.ValueMember = "key"
        '
        'Label58
        '
        Me.Label58.AutoSize = True
        Me.Label58.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label58.ForeColor = System.Drawing.Color.Black
        Me.Label58.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label58.Location = New System.Drawing.Point(6, 103)
        Me.Label58.Name = "Label58"
        Me.Label58.Size = New System.Drawing.Size(39, 15)
        Me.Label58.TabIndex = 72
        Me.Label58.Text = "Audio"
        '
        'TextBoxPSTNTestAlarm
        '
        Me.TextBoxPSTNTestAlarm.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxPSTNTestAlarm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPSTNTestAlarm.Location = New System.Drawing.Point(6, 227)
        Me.TextBoxPSTNTestAlarm.MaxLength = 2
        Me.TextBoxPSTNTestAlarm.Name = "TextBoxPSTNTestAlarm"
        Me.TextBoxPSTNTestAlarm.Size = New System.Drawing.Size(46, 21)
        Me.TextBoxPSTNTestAlarm.TabIndex = 50
        '
        'LabelPSTNTestAlarm
        '
        Me.LabelPSTNTestAlarm.AutoSize = True
        Me.LabelPSTNTestAlarm.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelPSTNTestAlarm.ForeColor = System.Drawing.Color.Black
        Me.LabelPSTNTestAlarm.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.LabelPSTNTestAlarm.Location = New System.Drawing.Point(6, 209)
        Me.LabelPSTNTestAlarm.Name = "LabelPSTNTestAlarm"
        Me.LabelPSTNTestAlarm.Size = New System.Drawing.Size(151, 15)
        Me.LabelPSTNTestAlarm.TabIndex = 4
        Me.LabelPSTNTestAlarm.Text = "Test Alarm (Hours) 0 = off"
        '
        'TextBoxPSTNARCNumberBackup
        '
        Me.TextBoxPSTNARCNumberBackup.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxPSTNARCNumberBackup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPSTNARCNumberBackup.Location = New System.Drawing.Point(6, 77)
        Me.TextBoxPSTNARCNumberBackup.MaxLength = 20
        Me.TextBoxPSTNARCNumberBackup.Name = "TextBoxPSTNARCNumberBackup"
        Me.TextBoxPSTNARCNumberBackup.Size = New System.Drawing.Size(202, 21)
        Me.TextBoxPSTNARCNumberBackup.TabIndex = 1
        '
        'Label26
        '
        Me.Label26.AutoSize = True
    End Sub

End Class
