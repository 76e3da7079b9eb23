Partial Class FrmConfiguration
    Inherits System.Windows.Forms.Form

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponentPart7()
        '
        'Label26
        '
        Me.Label26.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label26.ForeColor = System.Drawing.Color.Black
        Me.Label26.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label26.Location = New System.Drawing.Point(6, 59)
        Me.Label26.Name = "Label26"
        Me.Label26.Size = New System.Drawing.Size(159, 15)
        Me.Label26.TabIndex = 6
        Me.Label26.Text = "Backup Telephone Number"
        '
        'TextBoxPSTNARCNumberMain
        '
        Me.TextBoxPSTNARCNumberMain.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxPSTNARCNumberMain.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPSTNARCNumberMain.Location = New System.Drawing.Point(6, 36)
        Me.TextBoxPSTNARCNumberMain.MaxLength = 20
        Me.TextBoxPSTNARCNumberMain.Name = "TextBoxPSTNARCNumberMain"
        Me.TextBoxPSTNARCNumberMain.Size = New System.Drawing.Size(202, 21)
        Me.TextBoxPSTNARCNumberMain.TabIndex = 0
        '
        'Label14
        '
        Me.Label14.AutoSize = True
        Me.Label14.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label14.ForeColor = System.Drawing.Color.Black
        Me.Label14.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label14.Location = New System.Drawing.Point(6, 19)
        Me.Label14.Name = "Label14"
        Me.Label14.Size = New System.Drawing.Size(143, 15)
        Me.Label14.TabIndex = 4
        Me.Label14.Text = "Main Telephone Number"
        '
        'GroupBoxPSTNPolling
        '
        Me.GroupBoxPSTNPolling.Controls.Add(Me.TextBoxPSTNPollPeriod)
        Me.GroupBoxPSTNPolling.Controls.Add(Me.Label41)
        Me.GroupBoxPSTNPolling.Controls.Add(Me.TextBoxPSTNPollNumberBackup)
        Me.GroupBoxPSTNPolling.Controls.Add(Me.TextBoxPSTNPollNumberMain)
        Me.GroupBoxPSTNPolling.Controls.Add(Me.Label39)
        Me.GroupBoxPSTNPolling.Controls.Add(Me.Label40)
        Me.GroupBoxPSTNPolling.Enabled = False
        Me.GroupBoxPSTNPolling.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxPSTNPolling.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxPSTNPolling.Location = New System.Drawing.Point(408, 20)
        Me.GroupBoxPSTNPolling.Name = "GroupBoxPSTNPolling"
        Me.GroupBoxPSTNPolling.Size = New System.Drawing.Size(213, 146)
        Me.GroupBoxPSTNPolling.TabIndex = 2
        Me.GroupBoxPSTNPolling.TabStop = False
        Me.GroupBoxPSTNPolling.Text = "PSTN Polling "
        '
        'TextBoxPSTNPollPeriod
        '
        Me.TextBoxPSTNPollPeriod.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxPSTNPollPeriod.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPSTNPollPeriod.Location = New System.Drawing.Point(6, 117)
        Me.TextBoxPSTNPollPeriod.MaxLength = 2
        Me.TextBoxPSTNPollPeriod.Name = "TextBoxPSTNPollPeriod"
        Me.TextBoxPSTNPollPeriod.Size = New System.Drawing.Size(46, 21)
        Me.TextBoxPSTNPollPeriod.TabIndex = 80
        '
        'Label41
        '
        Me.Label41.AutoSize = True
        Me.Label41.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label41.ForeColor = System.Drawing.Color.Black
        Me.Label41.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label41.Location = New System.Drawing.Point(6, 100)
        Me.Label41.Name = "Label41"
        Me.Label41.Size = New System.Drawing.Size(113, 15)
        Me.Label41.TabIndex = 2
        Me.Label41.Text = "Poll Period (Hours)"
        '
        'TextBoxPSTNPollNumberBackup
        '
        Me.TextBoxPSTNPollNumberBackup.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxPSTNPollNumberBackup.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPSTNPollNumberBackup.Location = New System.Drawing.Point(6, 77)
        Me.TextBoxPSTNPollNumberBackup.MaxLength = 20
        Me.TextBoxPSTNPollNumberBackup.Name = "TextBoxPSTNPollNumberBackup"
        Me.TextBoxPSTNPollNumberBackup.Size = New System.Drawing.Size(202, 21)
        Me.TextBoxPSTNPollNumberBackup.TabIndex = 1
        '
        'TextBoxPSTNPollNumberMain
        '
        Me.TextBoxPSTNPollNumberMain.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxPSTNPollNumberMain.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxPSTNPollNumberMain.Location = New System.Drawing.Point(6, 36)
        Me.TextBoxPSTNPollNumberMain.MaxLength = 20
        Me.TextBoxPSTNPollNumberMain.Name = "TextBoxPSTNPollNumberMain"
        Me.TextBoxPSTNPollNumberMain.Size = New System.Drawing.Size(202, 21)
        Me.TextBoxPSTNPollNumberMain.TabIndex = 0
        '
        'Label39
        '
        Me.Label39.AutoSize = True
        Me.Label39.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label39.ForeColor = System.Drawing.Color.Black
        Me.Label39.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label39.Location = New System.Drawing.Point(6, 59)
        Me.Label39.Name = "Label39"
        Me.Label39.Size = New System.Drawing.Size(159, 15)
        Me.Label39.TabIndex = 10
        Me.Label39.Text = "Backup Telephone Number"
        '
        'Label40
        '
        Me.Label40.AutoSize = True
        Me.Label40.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.Label40.ForeColor = System.Drawing.Color.Black
        Me.Label40.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.Label40.Location = New System.Drawing.Point(6, 19)
        Me.Label40.Name = "Label40"
        Me.Label40.Size = New System.Drawing.Size(143, 15)
        Me.Label40.TabIndex = 8
        Me.Label40.Text = "Main Telephone Number"
        '
        'TabPageRelays
        '
        Me.TabPageRelays.AutoScroll = True
        Me.TabPageRelays.AutoScrollMargin = New System.Drawing.Size(0, 300)
        Me.TabPageRelays.AutoScrollMinSize = New System.Drawing.Size(0, 800)
        Me.TabPageRelays.Controls.Add(Me.ButtonRefreshRelays)
        Me.TabPageRelays.Controls.Add(Me.ButtonUpdateRelays)
        Me.TabPageRelays.Controls.Add(Me.ProgressBarRelay)
        Me.TabPageRelays.Controls.Add(Me.lblRelaysFireMode)
        Me.TabPageRelays.Controls.Add(Me.FlowLayoutPanel1)
        Me.TabPageRelays.Location = New System.Drawing.Point(4, 24)
        Me.TabPageRelays.Name = Me.TABNAME_RELAYS
        Me.TabPageRelays.Size = New System.Drawing.Size(1276, 871)
        Me.TabPageRelays.TabIndex = 2
        Me.TabPageRelays.Text = "Relays"
        Me.TabPageRelays.UseVisualStyleBackColor = True
        '
        'ButtonRefreshRelays
        '
        Me.ButtonRefreshRelays.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonRefreshRelays.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonRefreshRelays.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonRefreshRelays.FlatAppearance.BorderSize = 0
        Me.ButtonRefreshRelays.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonRefreshRelays.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonRefreshRelays.ForeColor = System.Drawing.Color.White
        Me.ButtonRefreshRelays.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonRefreshRelays.Location = New System.Drawing.Point(191, 651)
        Me.ButtonRefreshRelays.Name = "ButtonRefreshRelays"
        Me.ButtonRefreshRelays.Size = New System.Drawing.Size(220, 25)
        Me.ButtonRefreshRelays.TabIndex = 58
        Me.ButtonRefreshRelays.Text = "Refresh from Connected Terminal"
        Me.ButtonRefreshRelays.UseVisualStyleBackColor = False
        '
        'ButtonUpdateRelays
        '
        Me.ButtonUpdateRelays.BackColor = System.Drawing.SystemColors.Control
        Me.ButtonUpdateRelays.BackgroundImageLayout = System.Windows.Forms.ImageLayout.Stretch
        Me.ButtonUpdateRelays.Cursor = System.Windows.Forms.Cursors.Hand
        Me.ButtonUpdateRelays.FlatAppearance.BorderSize = 0
        Me.ButtonUpdateRelays.FlatStyle = System.Windows.Forms.FlatStyle.System
        Me.ButtonUpdateRelays.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.ButtonUpdateRelays.ForeColor = System.Drawing.SystemColors.ActiveCaptionText
        Me.ButtonUpdateRelays.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ButtonUpdateRelays.Location = New System.Drawing.Point(421, 650)
        Me.ButtonUpdateRelays.Name = "ButtonUpdateRelays"
        Me.ButtonUpdateRelays.Size = New System.Drawing.Size(220, 25)
        Me.ButtonUpdateRelays.TabIndex = 57
        Me.ButtonUpdateRelays.Text = "Update Connected Terminal"
        Me.ButtonUpdateRelays.UseVisualStyleBackColor = False
        '
        'ProgressBarRelay
        '
        Me.ProgressBarRelay.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.ProgressBarRelay.Location = New System.Drawing.Point(61, 695)
        Me.ProgressBarRelay.MarqueeAnimationSpeed = 10000
        Me.ProgressBarRelay.Maximum = 100
        Me.ProgressBarRelay.Name = "ProgressBarRelay"
        Me.ProgressBarRelay.Size = New System.Drawing.Size(710, 25)
        Me.ProgressBarRelay.Step = 7
        Me.ProgressBarRelay.TabIndex = 59
        '
        'lblRelaysFireMode
        '
        Me.lblRelaysFireMode.AutoSize = True
        Me.lblRelaysFireMode.Font = New System.Drawing.Font("Arial", 12.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lblRelaysFireMode.Location = New System.Drawing.Point(51, 8)
        Me.lblRelaysFireMode.Name = "lblRelaysFireMode"
        Me.lblRelaysFireMode.Size = New System.Drawing.Size(533, 19)
        Me.lblRelaysFireMode.TabIndex = 54
        Me.lblRelaysFireMode.Text = "Relays A (Fault) and B (Ack) have fixed function in EN54-21 Fire mode"
        Me.lblRelaysFireMode.Visible = False
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.AutoScroll = True
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBoxRelayFunction)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBoxRelaysTrouble)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBoxNGRelays)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBoxRelaySMS)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBoxRelaysInverts)
        Me.FlowLayoutPanel1.Controls.Add(Me.GroupBoxRelayFollowers)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(48, 32)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(723, 600)
        Me.FlowLayoutPanel1.TabIndex = 0
        '
        'GroupBoxRelayFunction
        '
        Me.GroupBoxRelayFunction.Controls.Add(Me.FlowLayoutPanelRelayFunction)
        Me.GroupBoxRelayFunction.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold)
        Me.GroupBoxRelayFunction.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxRelayFunction.Location = New System.Drawing.Point(3, 3)
        Me.GroupBoxRelayFunction.Name = "GroupBoxRelayFunction"
        Me.GroupBoxRelayFunction.Size = New System.Drawing.Size(670, 168)
        Me.GroupBoxRelayFunction.TabIndex = 6
        Me.GroupBoxRelayFunction.TabStop = False
        Me.GroupBoxRelayFunction.Text = "Relay Function"
        '
        'FlowLayoutPanelRelayFunction
        '
        Me.FlowLayoutPanelRelayFunction.Controls.Add(Me.LabelRelayFunction1)
        Me.FlowLayoutPanelRelayFunction.Controls.Add(Me.ComboBoxRelayFunction1)
        Me.FlowLayoutPanelRelayFunction.Controls.Add(Me.LabelRelayFunction5)
        Me.FlowLayoutPanelRelayFunction.Controls.Add(Me.ComboBoxRelayFunction5)
        Me.FlowLayoutPanelRelayFunction.Controls.Add(Me.LabelRelayFunction2)
        Me.FlowLayoutPanelRelayFunction.Controls.Add(Me.ComboBoxRelayFunction2)
        Me.FlowLayoutPanelRelayFunction.Controls.Add(Me.LabelRelayFunction6)
        Me.FlowLayoutPanelRelayFunction.Controls.Add(Me.ComboBoxRelayFunction6)
        Me.FlowLayoutPanelRelayFunction.Controls.Add(Me.LabelRelayFunction3)
        Me.FlowLayoutPanelRelayFunction.Controls.Add(Me.ComboBoxRelayFunction3)
        Me.FlowLayoutPanelRelayFunction.Controls.Add(Me.LabelRelayFunction7)
        Me.FlowLayoutPanelRelayFunction.Controls.Add(Me.ComboBoxRelayFunction7)
        Me.FlowLayoutPanelRelayFunction.Controls.Add(Me.LabelRelayFunction4)
        Me.FlowLayoutPanelRelayFunction.Controls.Add(Me.ComboBoxRelayFunction4)
        Me.FlowLayoutPanelRelayFunction.Location = New System.Drawing.Point(9, 25)
        Me.FlowLayoutPanelRelayFunction.Margin = New System.Windows.Forms.Padding(3, 20, 3, 3)
        Me.FlowLayoutPanelRelayFunction.Name = "FlowLayoutPanelRelayFunction"
        Me.FlowLayoutPanelRelayFunction.Size = New System.Drawing.Size(538, 132)
        Me.FlowLayoutPanelRelayFunction.TabIndex = 1
        '
        'LabelRelayFunction1
        '
        Me.LabelRelayFunction1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelRelayFunction1.ForeColor = System.Drawing.Color.Black
        Me.LabelRelayFunction1.Location = New System.Drawing.Point(3, 0)
        Me.LabelRelayFunction1.MinimumSize = New System.Drawing.Size(96, 26)
        Me.LabelRelayFunction1.Name = "LabelRelayFunction1"
        Me.LabelRelayFunction1.Size = New System.Drawing.Size(96, 30)
        Me.LabelRelayFunction1.TabIndex = 0
        Me.LabelRelayFunction1.Text = "Relay A"
        Me.LabelRelayFunction1.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxRelayFunction1
        '
        Me.ComboBoxRelayFunction1.AllowDrop = True
        Me.ComboBoxRelayFunction1.DisplayMember = "Value"
        Me.ComboBoxRelayFunction1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFunction1.FormattingEnabled = True
        Me.ComboBoxRelayFunction1.Location = New System.Drawing.Point(105, 3)
        Me.ComboBoxRelayFunction1.Name = "ComboBoxRelayFunction1"
        Me.ComboBoxRelayFunction1.Size = New System.Drawing.Size(160, 24)
        Me.ComboBoxRelayFunction1.TabIndex = 0
        Me.ComboBoxRelayFunction1.ValueMember = "Key"
        '
        'LabelRelayFunction5
        '
        Me.LabelRelayFunction5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelRelayFunction5.ForeColor = System.Drawing.Color.Black
        Me.LabelRelayFunction5.Location = New System.Drawing.Point(271, 0)
        Me.LabelRelayFunction5.MinimumSize = New System.Drawing.Size(96, 30)
        Me.LabelRelayFunction5.Name = "LabelRelayFunction5"
        Me.LabelRelayFunction5.Size = New System.Drawing.Size(96, 30)
        Me.LabelRelayFunction5.TabIndex = 1
        Me.LabelRelayFunction5.Text = "Relay E"
        Me.LabelRelayFunction5.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxRelayFunction5
        '
        Me.ComboBoxRelayFunction5.DisplayMember = "Value"
        Me.ComboBoxRelayFunction5.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFunction5.FormattingEnabled = True
        Me.ComboBoxRelayFunction5.Location = New System.Drawing.Point(373, 3)
        Me.ComboBoxRelayFunction5.Name = "ComboBoxRelayFunction5"
        Me.ComboBoxRelayFunction5.Size = New System.Drawing.Size(160, 24)
        Me.ComboBoxRelayFunction5.TabIndex = 4
        Me.ComboBoxRelayFunction5.ValueMember = "Key"
        '
        'LabelRelayFunction2
        '
        Me.LabelRelayFunction2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelRelayFunction2.ForeColor = System.Drawing.Color.Black
        Me.LabelRelayFunction2.Location = New System.Drawing.Point(3, 30)
        Me.LabelRelayFunction2.MinimumSize = New System.Drawing.Size(96, 30)
        Me.LabelRelayFunction2.Name = "LabelRelayFunction2"
        Me.LabelRelayFunction2.Size = New System.Drawing.Size(96, 30)
        Me.LabelRelayFunction2.TabIndex = 6
        Me.LabelRelayFunction2.Text = "Relay B"
        Me.LabelRelayFunction2.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxRelayFunction2
        '
        Me.ComboBoxRelayFunction2.DisplayMember = "Value"
        Me.ComboBoxRelayFunction2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFunction2.FormattingEnabled = True
        Me.ComboBoxRelayFunction2.Location = New System.Drawing.Point(105, 33)
        Me.ComboBoxRelayFunction2.Name = "ComboBoxRelayFunction2"
        Me.ComboBoxRelayFunction2.Size = New System.Drawing.Size(160, 24)
        Me.ComboBoxRelayFunction2.TabIndex = 1
        Me.ComboBoxRelayFunction2.ValueMember = "Key"
        '
        'LabelRelayFunction6
        '
        Me.LabelRelayFunction6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelRelayFunction6.ForeColor = System.Drawing.Color.Black
        Me.LabelRelayFunction6.Location = New System.Drawing.Point(271, 30)
        Me.LabelRelayFunction6.MinimumSize = New System.Drawing.Size(96, 26)
        Me.LabelRelayFunction6.Name = "LabelRelayFunction6"
        Me.LabelRelayFunction6.Size = New System.Drawing.Size(96, 30)
        Me.LabelRelayFunction6.TabIndex = 8
        Me.LabelRelayFunction6.Text = "Relay F"
        Me.LabelRelayFunction6.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxRelayFunction6
        '
        Me.ComboBoxRelayFunction6.DisplayMember = "Value"
        Me.ComboBoxRelayFunction6.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFunction6.FormattingEnabled = True
        Me.ComboBoxRelayFunction6.Location = New System.Drawing.Point(373, 33)
        Me.ComboBoxRelayFunction6.Name = "ComboBoxRelayFunction6"
        Me.ComboBoxRelayFunction6.Size = New System.Drawing.Size(160, 24)
        Me.ComboBoxRelayFunction6.TabIndex = 5
        Me.ComboBoxRelayFunction6.ValueMember = "Key"
        '
        'LabelRelayFunction3
        '
        Me.LabelRelayFunction3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelRelayFunction3.ForeColor = System.Drawing.Color.Black
        Me.LabelRelayFunction3.Location = New System.Drawing.Point(3, 60)
        Me.LabelRelayFunction3.MinimumSize = New System.Drawing.Size(96, 30)
        Me.LabelRelayFunction3.Name = "LabelRelayFunction3"
        Me.LabelRelayFunction3.Size = New System.Drawing.Size(96, 30)
        Me.LabelRelayFunction3.TabIndex = 2
        Me.LabelRelayFunction3.Text = "Relay C"
        Me.LabelRelayFunction3.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxRelayFunction3
        '
        Me.ComboBoxRelayFunction3.DisplayMember = "Value"
        Me.ComboBoxRelayFunction3.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFunction3.FormattingEnabled = True
        Me.ComboBoxRelayFunction3.Location = New System.Drawing.Point(105, 63)
        Me.ComboBoxRelayFunction3.Name = "ComboBoxRelayFunction3"
        Me.ComboBoxRelayFunction3.Size = New System.Drawing.Size(160, 24)
        Me.ComboBoxRelayFunction3.TabIndex = 2
        Me.ComboBoxRelayFunction3.ValueMember = "Key"
        '
        'LabelRelayFunction7
        '
        Me.LabelRelayFunction7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelRelayFunction7.ForeColor = System.Drawing.Color.Black
        Me.LabelRelayFunction7.Location = New System.Drawing.Point(271, 60)
        Me.LabelRelayFunction7.MinimumSize = New System.Drawing.Size(96, 26)
        Me.LabelRelayFunction7.Name = "LabelRelayFunction7"
        Me.LabelRelayFunction7.Size = New System.Drawing.Size(96, 30)
        Me.LabelRelayFunction7.TabIndex = 12
        Me.LabelRelayFunction7.Text = "Relay G"
        Me.LabelRelayFunction7.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxRelayFunction7
        '
        Me.ComboBoxRelayFunction7.DisplayMember = "Value"
        Me.ComboBoxRelayFunction7.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFunction7.FormattingEnabled = True
        Me.ComboBoxRelayFunction7.Location = New System.Drawing.Point(373, 63)
        Me.ComboBoxRelayFunction7.Name = "ComboBoxRelayFunction7"
        Me.ComboBoxRelayFunction7.Size = New System.Drawing.Size(160, 24)
        Me.ComboBoxRelayFunction7.TabIndex = 3
        Me.ComboBoxRelayFunction7.ValueMember = "Key"
        '
        'LabelRelayFunction4
        '
        Me.LabelRelayFunction4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.LabelRelayFunction4.ForeColor = System.Drawing.Color.Black
        Me.LabelRelayFunction4.Location = New System.Drawing.Point(3, 90)
        Me.LabelRelayFunction4.MinimumSize = New System.Drawing.Size(96, 26)
        Me.LabelRelayFunction4.Name = "LabelRelayFunction4"
        Me.LabelRelayFunction4.Size = New System.Drawing.Size(96, 30)
        Me.LabelRelayFunction4.TabIndex = 13
        Me.LabelRelayFunction4.Text = "Relay D"
        Me.LabelRelayFunction4.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'ComboBoxRelayFunction4
        '
        Me.ComboBoxRelayFunction4.DisplayMember = "Value"
        Me.ComboBoxRelayFunction4.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRelayFunction4.FormattingEnabled = True
        Me.ComboBoxRelayFunction4.Location = New System.Drawing.Point(105, 93)
        Me.ComboBoxRelayFunction4.Name = "ComboBoxRelayFunction4"
        Me.ComboBoxRelayFunction4.Size = New System.Drawing.Size(160, 24)
        Me.ComboBoxRelayFunction4.TabIndex = 14
        Me.ComboBoxRelayFunction4.ValueMember = "Key"
        '
        'GroupBoxRelaysTrouble
        '
        Me.GroupBoxRelaysTrouble.Controls.Add(Me.CheckBoxRelayGSM)
        Me.GroupBoxRelaysTrouble.Controls.Add(Me.CheckBoxRelayISDN)
        Me.GroupBoxRelaysTrouble.Controls.Add(Me.CheckBoxRelayPSTN)
        Me.GroupBoxRelaysTrouble.Controls.Add(Me.CheckBoxRelayEthernet)
        Me.GroupBoxRelaysTrouble.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxRelaysTrouble.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxRelaysTrouble.Location = New System.Drawing.Point(3, 177)
        Me.GroupBoxRelaysTrouble.Name = "GroupBoxRelaysTrouble"
        Me.GroupBoxRelaysTrouble.Size = New System.Drawing.Size(670, 52)
        Me.GroupBoxRelaysTrouble.TabIndex = 1
        Me.GroupBoxRelaysTrouble.TabStop = False
        Me.GroupBoxRelaysTrouble.Text = "Trouble Reporting Via Relays"
        Me.GroupBoxRelaysTrouble.Visible = False
        '
        'CheckBoxRelayGSM
        '
        Me.CheckBoxRelayGSM.AutoSize = True
        Me.CheckBoxRelayGSM.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxRelayGSM.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxRelayGSM.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxRelayGSM.Location = New System.Drawing.Point(140, 21)
        Me.CheckBoxRelayGSM.Name = "CheckBoxRelayGSM"
        Me.CheckBoxRelayGSM.Size = New System.Drawing.Size(122, 19)
        Me.CheckBoxRelayGSM.TabIndex = 1
        Me.CheckBoxRelayGSM.Text = "Cellular (Relay B)"
        Me.CheckBoxRelayGSM.UseVisualStyleBackColor = True
        '
        'CheckBoxRelayISDN
        '
        Me.CheckBoxRelayISDN.AutoSize = True
        Me.CheckBoxRelayISDN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxRelayISDN.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxRelayISDN.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxRelayISDN.Location = New System.Drawing.Point(379, 21)
        Me.CheckBoxRelayISDN.Name = "CheckBoxRelayISDN"
        Me.CheckBoxRelayISDN.Size = New System.Drawing.Size(106, 19)
        Me.CheckBoxRelayISDN.TabIndex = 3
        Me.CheckBoxRelayISDN.Text = "ISDN (Relay D)"
        Me.CheckBoxRelayISDN.UseVisualStyleBackColor = True
        '
        'CheckBoxRelayPSTN
        '
        Me.CheckBoxRelayPSTN.AutoSize = True
        Me.CheckBoxRelayPSTN.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxRelayPSTN.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxRelayPSTN.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxRelayPSTN.Location = New System.Drawing.Point(266, 21)
        Me.CheckBoxRelayPSTN.Name = "CheckBoxRelayPSTN"
        Me.CheckBoxRelayPSTN.Size = New System.Drawing.Size(110, 19)
        Me.CheckBoxRelayPSTN.TabIndex = 2
        Me.CheckBoxRelayPSTN.Text = "PSTN (Relay C)"
        Me.CheckBoxRelayPSTN.UseVisualStyleBackColor = True
        '
        'CheckBoxRelayEthernet
        '
        Me.CheckBoxRelayEthernet.AutoSize = True
        Me.CheckBoxRelayEthernet.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.CheckBoxRelayEthernet.ForeColor = System.Drawing.Color.Black
        Me.CheckBoxRelayEthernet.ImeMode = System.Windows.Forms.ImeMode.NoControl
        Me.CheckBoxRelayEthernet.Location = New System.Drawing.Point(9, 21)
        Me.CheckBoxRelayEthernet.Name = "CheckBoxRelayEthernet"
        Me.CheckBoxRelayEthernet.Size = New System.Drawing.Size(127, 19)
        Me.CheckBoxRelayEthernet.TabIndex = 0
        Me.CheckBoxRelayEthernet.Text = "Ethernet (Relay A)"
        Me.CheckBoxRelayEthernet.UseVisualStyleBackColor = True
        '
        'GroupBoxNGRelays
        '
        Me.GroupBoxNGRelays.Controls.Add(Me.Label49)
        Me.GroupBoxNGRelays.Controls.Add(Me.FlowLayoutPanel2)
        Me.GroupBoxNGRelays.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxNGRelays.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxNGRelays.Location = New System.Drawing.Point(3, 235)
        Me.GroupBoxNGRelays.Name = "GroupBoxNGRelays"
        Me.GroupBoxNGRelays.Size = New System.Drawing.Size(670, 153)
        Me.GroupBoxNGRelays.TabIndex = 2
        Me.GroupBoxNGRelays.TabStop = False
        Me.GroupBoxNGRelays.Text = "Trouble Reporting Relay Configuration"
        Me.GroupBoxNGRelays.Visible = False
        '
        'Label49
        '
        Me.Label49.AutoSize = True
        Me.Label49.Location = New System.Drawing.Point(0, -14)
        Me.Label49.Name = "Label49"
        Me.Label49.Size = New System.Drawing.Size(63, 18)
        Me.Label49.TabIndex = 4
        Me.Label49.Text = "Label49"
        '
        'FlowLayoutPanel2
        '
        Me.FlowLayoutPanel2.Controls.Add(Me.lblEthFault)
        Me.FlowLayoutPanel2.Controls.Add(Me.cbxEthFault)
        Me.FlowLayoutPanel2.Controls.Add(Me.lblPollFault)
        Me.FlowLayoutPanel2.Controls.Add(Me.cbxPollFault)
        Me.FlowLayoutPanel2.Controls.Add(Me.lblUMTSFault)
        Me.FlowLayoutPanel2.Controls.Add(Me.cbxUMTSFault)
        Me.FlowLayoutPanel2.Controls.Add(Me.lblPSTNFault)
        Me.FlowLayoutPanel2.Controls.Add(Me.cbxPSTNFault)
        Me.FlowLayoutPanel2.Controls.Add(Me.lblWifiFault)
        Me.FlowLayoutPanel2.Controls.Add(Me.cbxWifiFault)
        Me.FlowLayoutPanel2.Controls.Add(Me.lblGeneralFault)
        Me.FlowLayoutPanel2.Controls.Add(Me.cbxGeneralFault)
        Me.FlowLayoutPanel2.Controls.Add(Me.lblFTCFault)
        Me.FlowLayoutPanel2.Controls.Add(Me.cbxFTCFault)
        Me.FlowLayoutPanel2.Controls.Add(Me.lblFireAck)
        Me.FlowLayoutPanel2.Controls.Add(Me.cbxFireAck)
        Me.FlowLayoutPanel2.Location = New System.Drawing.Point(9, 25)
        Me.FlowLayoutPanel2.Margin = New System.Windows.Forms.Padding(3, 20, 3, 3)
        Me.FlowLayoutPanel2.Name = "FlowLayoutPanel2"
        Me.FlowLayoutPanel2.Size = New System.Drawing.Size(492, 127)
        Me.FlowLayoutPanel2.TabIndex = 0
        '
        'lblEthFault
        '
        Me.lblEthFault.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblEthFault.ForeColor = System.Drawing.Color.Black
        Me.lblEthFault.Location = New System.Drawing.Point(3, 0)
        Me.lblEthFault.MinimumSize = New System.Drawing.Size(96, 26)
        Me.lblEthFault.Name = "lblEthFault"
        Me.lblEthFault.Size = New System.Drawing.Size(96, 30)
        Me.lblEthFault.TabIndex = 0
        Me.lblEthFault.Text = "Ethernet Fault"
        Me.lblEthFault.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbxEthFault
        '
        Me.cbxEthFault.AllowDrop = True
        Me.cbxEthFault.DisplayMember = "Value"
        Me.cbxEthFault.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxEthFault.FormattingEnabled = True
        Me.cbxEthFault.Location = New System.Drawing.Point(105, 3)
        Me.cbxEthFault.Name = "cbxEthFault"
        Me.cbxEthFault.Size = New System.Drawing.Size(121, 24)
        Me.cbxEthFault.TabIndex = 0
        Me.cbxEthFault.ValueMember = "Key"
        '
        'lblPollFault
        '
        Me.lblPollFault.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblPollFault.ForeColor = System.Drawing.Color.Black
        Me.lblPollFault.Location = New System.Drawing.Point(232, 0)
        Me.lblPollFault.MinimumSize = New System.Drawing.Size(96, 30)
        Me.lblPollFault.Name = "lblPollFault"
        Me.lblPollFault.Size = New System.Drawing.Size(96, 30)
        Me.lblPollFault.TabIndex = 1
        Me.lblPollFault.Text = "Poll Fault"
        Me.lblPollFault.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbxPollFault
        '
        Me.cbxPollFault.DisplayMember = "Value"
        Me.cbxPollFault.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxPollFault.FormattingEnabled = True
        Me.cbxPollFault.Location = New System.Drawing.Point(334, 3)
        Me.cbxPollFault.Name = "cbxPollFault"
        Me.cbxPollFault.Size = New System.Drawing.Size(121, 24)
        Me.cbxPollFault.TabIndex = 4
        Me.cbxPollFault.ValueMember = "Key"
        '
        'lblUMTSFault
        '
        Me.lblUMTSFault.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblUMTSFault.ForeColor = System.Drawing.Color.Black
        Me.lblUMTSFault.Location = New System.Drawing.Point(3, 30)
        Me.lblUMTSFault.MinimumSize = New System.Drawing.Size(96, 30)
        Me.lblUMTSFault.Name = "lblUMTSFault"
        Me.lblUMTSFault.Size = New System.Drawing.Size(96, 30)
        Me.lblUMTSFault.TabIndex = 6
        Me.lblUMTSFault.Text = "Cellular Fault"
        Me.lblUMTSFault.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbxUMTSFault
        '
        Me.cbxUMTSFault.DisplayMember = "Value"
        Me.cbxUMTSFault.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxUMTSFault.FormattingEnabled = True
        Me.cbxUMTSFault.Location = New System.Drawing.Point(105, 33)
        Me.cbxUMTSFault.Name = "cbxUMTSFault"
        Me.cbxUMTSFault.Size = New System.Drawing.Size(121, 24)
        Me.cbxUMTSFault.TabIndex = 1
        Me.cbxUMTSFault.ValueMember = "Key"
        '
        'lblPSTNFault
        '
        Me.lblPSTNFault.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblPSTNFault.ForeColor = System.Drawing.Color.Black
        Me.lblPSTNFault.Location = New System.Drawing.Point(232, 30)
        Me.lblPSTNFault.MinimumSize = New System.Drawing.Size(96, 26)
        Me.lblPSTNFault.Name = "lblPSTNFault"
        Me.lblPSTNFault.Size = New System.Drawing.Size(96, 30)
        Me.lblPSTNFault.TabIndex = 8
        Me.lblPSTNFault.Text = "PSTN Fault"
        Me.lblPSTNFault.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbxPSTNFault
        '
        Me.cbxPSTNFault.DisplayMember = "Value"
        Me.cbxPSTNFault.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxPSTNFault.FormattingEnabled = True
        Me.cbxPSTNFault.Location = New System.Drawing.Point(334, 33)
        Me.cbxPSTNFault.Name = "cbxPSTNFault"
        Me.cbxPSTNFault.Size = New System.Drawing.Size(121, 24)
        Me.cbxPSTNFault.TabIndex = 5
        Me.cbxPSTNFault.ValueMember = "Key"
        '
        'lblWifiFault
        '
        Me.lblWifiFault.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblWifiFault.ForeColor = System.Drawing.Color.Black
        Me.lblWifiFault.Location = New System.Drawing.Point(3, 60)
        Me.lblWifiFault.MinimumSize = New System.Drawing.Size(96, 30)
        Me.lblWifiFault.Name = "lblWifiFault"
        Me.lblWifiFault.Size = New System.Drawing.Size(96, 30)
        Me.lblWifiFault.TabIndex = 2
        Me.lblWifiFault.Text = "Wifi Fault"
        Me.lblWifiFault.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbxWifiFault
        '
        Me.cbxWifiFault.DisplayMember = "Value"
        Me.cbxWifiFault.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxWifiFault.FormattingEnabled = True
        Me.cbxWifiFault.Location = New System.Drawing.Point(105, 63)
        Me.cbxWifiFault.Name = "cbxWifiFault"
        Me.cbxWifiFault.Size = New System.Drawing.Size(121, 24)
        Me.cbxWifiFault.TabIndex = 2
        Me.cbxWifiFault.ValueMember = "Key"
        '
        'lblGeneralFault
        '
        Me.lblGeneralFault.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblGeneralFault.ForeColor = System.Drawing.Color.Black
        Me.lblGeneralFault.Location = New System.Drawing.Point(232, 60)
        Me.lblGeneralFault.MinimumSize = New System.Drawing.Size(96, 26)
        Me.lblGeneralFault.Name = "lblGeneralFault"
        Me.lblGeneralFault.Size = New System.Drawing.Size(96, 30)
        Me.lblGeneralFault.TabIndex = 11
        Me.lblGeneralFault.Text = "General Fault"
        Me.lblGeneralFault.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbxGeneralFault
        '
        Me.cbxGeneralFault.DisplayMember = "Value"
        Me.cbxGeneralFault.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxGeneralFault.FormattingEnabled = True
        Me.cbxGeneralFault.Location = New System.Drawing.Point(334, 63)
        Me.cbxGeneralFault.Name = "cbxGeneralFault"
        Me.cbxGeneralFault.Size = New System.Drawing.Size(121, 24)
        Me.cbxGeneralFault.TabIndex = 6
        Me.cbxGeneralFault.ValueMember = "Key"
        '
        'lblFTCFault
        '
        Me.lblFTCFault.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblFTCFault.ForeColor = System.Drawing.Color.Black
        Me.lblFTCFault.Location = New System.Drawing.Point(3, 90)
        Me.lblFTCFault.MinimumSize = New System.Drawing.Size(96, 26)
        Me.lblFTCFault.Name = "lblFTCFault"
        Me.lblFTCFault.Size = New System.Drawing.Size(96, 30)
        Me.lblFTCFault.TabIndex = 12
        Me.lblFTCFault.Text = "FTC Fault"
        Me.lblFTCFault.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbxFTCFault
        '
        Me.cbxFTCFault.DisplayMember = "Value"
        Me.cbxFTCFault.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxFTCFault.FormattingEnabled = True
        Me.cbxFTCFault.Location = New System.Drawing.Point(105, 93)
        Me.cbxFTCFault.Name = "cbxFTCFault"
        Me.cbxFTCFault.Size = New System.Drawing.Size(121, 24)
        Me.cbxFTCFault.TabIndex = 3
        Me.cbxFTCFault.ValueMember = "Key"
        '
        'lblFireAck
        '
        Me.lblFireAck.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold)
        Me.lblFireAck.ForeColor = System.Drawing.Color.Black
        Me.lblFireAck.Location = New System.Drawing.Point(232, 90)
        Me.lblFireAck.MinimumSize = New System.Drawing.Size(96, 26)
        Me.lblFireAck.Name = "lblFireAck"
        Me.lblFireAck.Size = New System.Drawing.Size(96, 30)
        Me.lblFireAck.TabIndex = 13
        Me.lblFireAck.Text = "Fire Ack"
        Me.lblFireAck.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        '
        'cbxFireAck
        '
        Me.cbxFireAck.DisplayMember = "Value"
        Me.cbxFireAck.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.cbxFireAck.FormattingEnabled = True
        Me.cbxFireAck.Location = New System.Drawing.Point(334, 93)
        Me.cbxFireAck.Name = "cbxFireAck"
        Me.cbxFireAck.Size = New System.Drawing.Size(121, 24)
        Me.cbxFireAck.TabIndex = 13
        Me.cbxFireAck.ValueMember = "Key"
        '
        'GroupBoxRelaySMS
        '
        Me.GroupBoxRelaySMS.Controls.Add(Me.Label65)
        Me.GroupBoxRelaySMS.Controls.Add(Me.Label69)
        Me.GroupBoxRelaySMS.Controls.Add(Me.Label70)
        Me.GroupBoxRelaySMS.Controls.Add(Me.LabelRelay7)
        Me.GroupBoxRelaySMS.Controls.Add(Me.LabelRelay6)
        Me.GroupBoxRelaySMS.Controls.Add(Me.LabelRelay5)
        Me.GroupBoxRelaySMS.Controls.Add(Me.Label59)
        Me.GroupBoxRelaySMS.Controls.Add(Me.Label29)
        Me.GroupBoxRelaySMS.Controls.Add(Me.Label28)
        Me.GroupBoxRelaySMS.Controls.Add(Me.Label27)
        Me.GroupBoxRelaySMS.Controls.Add(Me.Label25)
        Me.GroupBoxRelaySMS.Controls.Add(Me.Label16)
        Me.GroupBoxRelaySMS.Controls.Add(Me.LabelRelay1)
        Me.GroupBoxRelaySMS.Controls.Add(Me.TextBoxRelayActivation5)
        Me.GroupBoxRelaySMS.Controls.Add(Me.LabelRelay4)
        Me.GroupBoxRelaySMS.Controls.Add(Me.LabelRelay3)
        Me.GroupBoxRelaySMS.Controls.Add(Me.LabelRelay2)
        Me.GroupBoxRelaySMS.Controls.Add(Me.Label6)
        Me.GroupBoxRelaySMS.Controls.Add(Me.TextBoxRelayPhoneNumber5)
        Me.GroupBoxRelaySMS.Controls.Add(Me.TextBoxRelayPhoneNumber6)
        Me.GroupBoxRelaySMS.Controls.Add(Me.TextBoxRelayPhoneNumber7)
        Me.GroupBoxRelaySMS.Controls.Add(Me.TextBoxRelayPhoneNumber4)
        Me.GroupBoxRelaySMS.Controls.Add(Me.TextBoxRelayDeactivation5)
        Me.GroupBoxRelaySMS.Controls.Add(Me.TextBoxRelayDeactivation6)
        Me.GroupBoxRelaySMS.Controls.Add(Me.TextBoxRelayDeactivation7)
        Me.GroupBoxRelaySMS.Controls.Add(Me.TextBoxRelayDeactivation3)
        Me.GroupBoxRelaySMS.Controls.Add(Me.TextBoxRelayDeactivation1)
        Me.GroupBoxRelaySMS.Controls.Add(Me.TextBoxRelayActivation6)
        Me.GroupBoxRelaySMS.Controls.Add(Me.TextBoxRelayActivation7)
        Me.GroupBoxRelaySMS.Controls.Add(Me.TextBoxRelayActivation4)
        Me.GroupBoxRelaySMS.Controls.Add(Me.TextBoxRelayDeactivation2)
        Me.GroupBoxRelaySMS.Controls.Add(Me.TextBoxRelayPhoneNumber3)
        Me.GroupBoxRelaySMS.Controls.Add(Me.TextBoxRelayDeactivation4)
        Me.GroupBoxRelaySMS.Controls.Add(Me.TextBoxRelayActivation1)
        Me.GroupBoxRelaySMS.Controls.Add(Me.TextBoxRelayActivation3)
        Me.GroupBoxRelaySMS.Controls.Add(Me.Label8)
        Me.GroupBoxRelaySMS.Controls.Add(Me.TextBoxRelayPhoneNumber2)
        Me.GroupBoxRelaySMS.Controls.Add(Me.Label20)
        Me.GroupBoxRelaySMS.Controls.Add(Me.TextBoxRelayPhoneNumber1)
        Me.GroupBoxRelaySMS.Controls.Add(Me.TextBoxRelayActivation2)
        Me.GroupBoxRelaySMS.Font = New System.Drawing.Font("Arial", 10.8!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.GroupBoxRelaySMS.ForeColor = System.Drawing.Color.CornflowerBlue
        Me.GroupBoxRelaySMS.Location = New System.Drawing.Point(3, 394)
        Me.GroupBoxRelaySMS.Name = "GroupBoxRelaySMS"
        Me.GroupBoxRelaySMS.Size = New System.Drawing.Size(670, 234)
        Me.GroupBoxRelaySMS.TabIndex = 3
        Me.GroupBoxRelaySMS.TabStop = False
        Me.GroupBoxRelaySMS.Text = "Relay Activation By SMS"
        '
        'Label65
        '
        Me.Label65.AutoSize = True
        Me.Label65.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label65.ForeColor = System.Drawing.Color.Black
        Me.Label65.Location = New System.Drawing.Point(567, 205)
        Me.Label65.Name = "Label65"
        Me.Label65.Size = New System.Drawing.Size(15, 15)
        Me.Label65.TabIndex = 85
        Me.Label65.Text = "G"
        '
        'Label69
        '
        Me.Label69.AutoSize = True
        Me.Label69.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label69.ForeColor = System.Drawing.Color.Black
        Me.Label69.Location = New System.Drawing.Point(567, 177)
        Me.Label69.Name = "Label69"
        Me.Label69.Size = New System.Drawing.Size(13, 15)
        Me.Label69.TabIndex = 84
        Me.Label69.Text = "F"
        '
        'Label70
        '
        Me.Label70.AutoSize = True
        Me.Label70.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label70.ForeColor = System.Drawing.Color.Black
        Me.Label70.Location = New System.Drawing.Point(567, 149)
        Me.Label70.Name = "Label70"
        Me.Label70.Size = New System.Drawing.Size(14, 15)
        Me.Label70.TabIndex = 83
        Me.Label70.Text = "E"
        '
        'LabelRelay7
        '
        Me.LabelRelay7.AutoSize = True
        Me.LabelRelay7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRelay7.ForeColor = System.Drawing.Color.Black
        Me.LabelRelay7.Location = New System.Drawing.Point(580, 205)
        Me.LabelRelay7.Name = "LabelRelay7"
        Me.LabelRelay7.Size = New System.Drawing.Size(37, 15)
        Me.LabelRelay7.TabIndex = 27
        Me.LabelRelay7.Text = "Open"
        '
        'LabelRelay6
        '
        Me.LabelRelay6.AutoSize = True
        Me.LabelRelay6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRelay6.ForeColor = System.Drawing.Color.Black
        Me.LabelRelay6.Location = New System.Drawing.Point(580, 177)
        Me.LabelRelay6.Name = "LabelRelay6"
        Me.LabelRelay6.Size = New System.Drawing.Size(37, 15)
        Me.LabelRelay6.TabIndex = 23
        Me.LabelRelay6.Text = "Open"
        '
        'LabelRelay5
        '
        Me.LabelRelay5.AutoSize = True
        Me.LabelRelay5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRelay5.ForeColor = System.Drawing.Color.Black
        Me.LabelRelay5.Location = New System.Drawing.Point(580, 149)
        Me.LabelRelay5.Name = "LabelRelay5"
        Me.LabelRelay5.Size = New System.Drawing.Size(37, 15)
        Me.LabelRelay5.TabIndex = 19
        Me.LabelRelay5.Text = "Open"
        '
        'Label59
        '
        Me.Label59.BorderStyle = System.Windows.Forms.BorderStyle.FixedSingle
        Me.Label59.Location = New System.Drawing.Point(561, 33)
        Me.Label59.Name = "Label59"
        Me.Label59.Size = New System.Drawing.Size(2, 188)
        Me.Label59.TabIndex = 70
        Me.Label59.Text = "Label59"
        '
        'Label29
        '
        Me.Label29.AutoSize = True
        Me.Label29.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label29.ForeColor = System.Drawing.Color.Black
        Me.Label29.Location = New System.Drawing.Point(567, 121)
        Me.Label29.Name = "Label29"
        Me.Label29.Size = New System.Drawing.Size(15, 15)
        Me.Label29.TabIndex = 68
        Me.Label29.Text = "D"
        '
        'Label28
        '
        Me.Label28.AutoSize = True
        Me.Label28.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label28.ForeColor = System.Drawing.Color.Black
        Me.Label28.Location = New System.Drawing.Point(567, 92)
        Me.Label28.Name = "Label28"
        Me.Label28.Size = New System.Drawing.Size(15, 15)
        Me.Label28.TabIndex = 67
        Me.Label28.Text = "C"
        '
        'Label27
        '
        Me.Label27.AutoSize = True
        Me.Label27.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label27.ForeColor = System.Drawing.Color.Black
        Me.Label27.Location = New System.Drawing.Point(567, 65)
        Me.Label27.Name = "Label27"
        Me.Label27.Size = New System.Drawing.Size(15, 15)
        Me.Label27.TabIndex = 66
        Me.Label27.Text = "B"
        '
        'Label25
        '
        Me.Label25.AutoSize = True
        Me.Label25.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label25.ForeColor = System.Drawing.Color.Black
        Me.Label25.Location = New System.Drawing.Point(567, 38)
        Me.Label25.Name = "Label25"
        Me.Label25.Size = New System.Drawing.Size(15, 15)
        Me.Label25.TabIndex = 65
        Me.Label25.Text = "A"
        '
        'Label16
        '
        Me.Label16.AutoSize = True
        Me.Label16.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label16.ForeColor = System.Drawing.Color.Black
        Me.Label16.Location = New System.Drawing.Point(567, 16)
        Me.Label16.Name = "Label16"
        Me.Label16.Size = New System.Drawing.Size(78, 15)
        Me.Label16.TabIndex = 64
        Me.Label16.Text = "Relay Status"
        '
        'LabelRelay1
        '
        Me.LabelRelay1.AutoSize = True
        Me.LabelRelay1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRelay1.ForeColor = System.Drawing.Color.Black
        Me.LabelRelay1.Location = New System.Drawing.Point(580, 38)
        Me.LabelRelay1.Name = "LabelRelay1"
        Me.LabelRelay1.Size = New System.Drawing.Size(37, 15)
        Me.LabelRelay1.TabIndex = 3
        Me.LabelRelay1.Text = "Open"
        '
        'TextBoxRelayActivation5
        '
        Me.TextBoxRelayActivation5.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRelayActivation5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRelayActivation5.Location = New System.Drawing.Point(191, 146)
        Me.TextBoxRelayActivation5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxRelayActivation5.Name = "TextBoxRelayActivation5"
        Me.TextBoxRelayActivation5.Size = New System.Drawing.Size(175, 21)
        Me.TextBoxRelayActivation5.TabIndex = 13
        '
        'LabelRelay4
        '
        Me.LabelRelay4.AutoSize = True
        Me.LabelRelay4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRelay4.ForeColor = System.Drawing.Color.Black
        Me.LabelRelay4.Location = New System.Drawing.Point(580, 121)
        Me.LabelRelay4.Name = "LabelRelay4"
        Me.LabelRelay4.Size = New System.Drawing.Size(37, 15)
        Me.LabelRelay4.TabIndex = 15
        Me.LabelRelay4.Text = "Open"
        '
        'LabelRelay3
        '
        Me.LabelRelay3.AutoSize = True
        Me.LabelRelay3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRelay3.ForeColor = System.Drawing.Color.Black
        Me.LabelRelay3.Location = New System.Drawing.Point(580, 92)
        Me.LabelRelay3.Name = "LabelRelay3"
        Me.LabelRelay3.Size = New System.Drawing.Size(37, 15)
        Me.LabelRelay3.TabIndex = 11
        Me.LabelRelay3.Text = "Open"
        '
        'LabelRelay2
        '
        Me.LabelRelay2.AutoSize = True
        Me.LabelRelay2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LabelRelay2.ForeColor = System.Drawing.Color.Black
        Me.LabelRelay2.Location = New System.Drawing.Point(580, 65)
        Me.LabelRelay2.Name = "LabelRelay2"
        Me.LabelRelay2.Size = New System.Drawing.Size(37, 15)
        Me.LabelRelay2.TabIndex = 7
        Me.LabelRelay2.Text = "Open"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label6.ForeColor = System.Drawing.Color.Black
        Me.Label6.Location = New System.Drawing.Point(6, 16)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(146, 15)
        Me.Label6.TabIndex = 31
        Me.Label6.Text = "Incoming Phone Number"
        '
        'TextBoxRelayPhoneNumber5
        '
        Me.TextBoxRelayPhoneNumber5.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRelayPhoneNumber5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRelayPhoneNumber5.Location = New System.Drawing.Point(9, 146)
        Me.TextBoxRelayPhoneNumber5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxRelayPhoneNumber5.Name = "TextBoxRelayPhoneNumber5"
        Me.TextBoxRelayPhoneNumber5.Size = New System.Drawing.Size(175, 21)
        Me.TextBoxRelayPhoneNumber5.TabIndex = 12
        '
        'TextBoxRelayPhoneNumber6
        '
        Me.TextBoxRelayPhoneNumber6.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRelayPhoneNumber6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRelayPhoneNumber6.Location = New System.Drawing.Point(9, 174)
        Me.TextBoxRelayPhoneNumber6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxRelayPhoneNumber6.Name = "TextBoxRelayPhoneNumber6"
        Me.TextBoxRelayPhoneNumber6.Size = New System.Drawing.Size(175, 21)
        Me.TextBoxRelayPhoneNumber6.TabIndex = 15
        '
        'TextBoxRelayPhoneNumber7
        '
        Me.TextBoxRelayPhoneNumber7.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRelayPhoneNumber7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRelayPhoneNumber7.Location = New System.Drawing.Point(9, 202)
        Me.TextBoxRelayPhoneNumber7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxRelayPhoneNumber7.Name = "TextBoxRelayPhoneNumber7"
        Me.TextBoxRelayPhoneNumber7.Size = New System.Drawing.Size(175, 21)
        Me.TextBoxRelayPhoneNumber7.TabIndex = 18
        '
        'TextBoxRelayPhoneNumber4
        '
        Me.TextBoxRelayPhoneNumber4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRelayPhoneNumber4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRelayPhoneNumber4.Location = New System.Drawing.Point(9, 118)
        Me.TextBoxRelayPhoneNumber4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxRelayPhoneNumber4.Name = "TextBoxRelayPhoneNumber4"
        Me.TextBoxRelayPhoneNumber4.Size = New System.Drawing.Size(175, 21)
        Me.TextBoxRelayPhoneNumber4.TabIndex = 9
        '
        'TextBoxRelayDeactivation5
        '
        Me.TextBoxRelayDeactivation5.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRelayDeactivation5.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRelayDeactivation5.Location = New System.Drawing.Point(372, 146)
        Me.TextBoxRelayDeactivation5.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxRelayDeactivation5.MaxLength = 30
        Me.TextBoxRelayDeactivation5.Name = "TextBoxRelayDeactivation5"
        Me.TextBoxRelayDeactivation5.Size = New System.Drawing.Size(175, 21)
        Me.TextBoxRelayDeactivation5.TabIndex = 14
        '
        'TextBoxRelayDeactivation6
        '
        Me.TextBoxRelayDeactivation6.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRelayDeactivation6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRelayDeactivation6.Location = New System.Drawing.Point(372, 174)
        Me.TextBoxRelayDeactivation6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxRelayDeactivation6.MaxLength = 30
        Me.TextBoxRelayDeactivation6.Name = "TextBoxRelayDeactivation6"
        Me.TextBoxRelayDeactivation6.Size = New System.Drawing.Size(175, 21)
        Me.TextBoxRelayDeactivation6.TabIndex = 17
        '
        'TextBoxRelayDeactivation7
        '
        Me.TextBoxRelayDeactivation7.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRelayDeactivation7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRelayDeactivation7.Location = New System.Drawing.Point(372, 202)
        Me.TextBoxRelayDeactivation7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxRelayDeactivation7.MaxLength = 30
        Me.TextBoxRelayDeactivation7.Name = "TextBoxRelayDeactivation7"
        Me.TextBoxRelayDeactivation7.Size = New System.Drawing.Size(175, 21)
        Me.TextBoxRelayDeactivation7.TabIndex = 20
        '
        'TextBoxRelayDeactivation3
        '
        Me.TextBoxRelayDeactivation3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRelayDeactivation3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRelayDeactivation3.Location = New System.Drawing.Point(372, 90)
        Me.TextBoxRelayDeactivation3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxRelayDeactivation3.MaxLength = 30
        Me.TextBoxRelayDeactivation3.Name = "TextBoxRelayDeactivation3"
        Me.TextBoxRelayDeactivation3.Size = New System.Drawing.Size(175, 21)
        Me.TextBoxRelayDeactivation3.TabIndex = 8
        '
        'TextBoxRelayDeactivation1
        '
        Me.TextBoxRelayDeactivation1.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRelayDeactivation1.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRelayDeactivation1.Location = New System.Drawing.Point(372, 34)
        Me.TextBoxRelayDeactivation1.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxRelayDeactivation1.MaxLength = 30
        Me.TextBoxRelayDeactivation1.Name = "TextBoxRelayDeactivation1"
        Me.TextBoxRelayDeactivation1.Size = New System.Drawing.Size(175, 21)
        Me.TextBoxRelayDeactivation1.TabIndex = 2
        '
        'TextBoxRelayActivation6
        '
        Me.TextBoxRelayActivation6.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRelayActivation6.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRelayActivation6.Location = New System.Drawing.Point(192, 174)
        Me.TextBoxRelayActivation6.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxRelayActivation6.Name = "TextBoxRelayActivation6"
        Me.TextBoxRelayActivation6.Size = New System.Drawing.Size(175, 21)
        Me.TextBoxRelayActivation6.TabIndex = 16
        '
        'TextBoxRelayActivation7
        '
        Me.TextBoxRelayActivation7.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRelayActivation7.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRelayActivation7.Location = New System.Drawing.Point(192, 202)
        Me.TextBoxRelayActivation7.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxRelayActivation7.Name = "TextBoxRelayActivation7"
        Me.TextBoxRelayActivation7.Size = New System.Drawing.Size(175, 21)
        Me.TextBoxRelayActivation7.TabIndex = 19
        '
        'TextBoxRelayActivation4
        '
        Me.TextBoxRelayActivation4.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRelayActivation4.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRelayActivation4.Location = New System.Drawing.Point(192, 118)
        Me.TextBoxRelayActivation4.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxRelayActivation4.MaxLength = 30
        Me.TextBoxRelayActivation4.Name = "TextBoxRelayActivation4"
        Me.TextBoxRelayActivation4.Size = New System.Drawing.Size(175, 21)
        Me.TextBoxRelayActivation4.TabIndex = 10
        '
        'TextBoxRelayDeactivation2
        '
        Me.TextBoxRelayDeactivation2.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRelayDeactivation2.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRelayDeactivation2.Location = New System.Drawing.Point(372, 62)
        Me.TextBoxRelayDeactivation2.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxRelayDeactivation2.MaxLength = 30
        Me.TextBoxRelayDeactivation2.Name = "TextBoxRelayDeactivation2"
        Me.TextBoxRelayDeactivation2.Size = New System.Drawing.Size(175, 21)
        Me.TextBoxRelayDeactivation2.TabIndex = 5
        '
        'TextBoxRelayPhoneNumber3
        '
        Me.TextBoxRelayPhoneNumber3.BackColor = System.Drawing.SystemColors.Window
        Me.TextBoxRelayPhoneNumber3.Font = New System.Drawing.Font("Arial", 9.0!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.TextBoxRelayPhoneNumber3.Location = New System.Drawing.Point(9, 90)
        Me.TextBoxRelayPhoneNumber3.Margin = New System.Windows.Forms.Padding(3, 4, 3, 4)
        Me.TextBoxRelayPhoneNumber3.Name = "TextBoxRelayPhoneNumber3"
        Me.TextBoxRelayPhoneNumber3.Size = New System.Drawing.Size(175, 21)
        Me.TextBoxRelayPhoneNumber3.TabIndex = 6
        '
        'TextBoxRelayDeactivation4
        '
        Me.TextBoxRelayDeactivation4.BackColor = System.Drawing.SystemColors.Window
    End Sub

End Class
